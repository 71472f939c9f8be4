' Captures rectangles of the screen, reads their text with MODI OCR, and tests that text against
' trigger rules stored in an OleDb table named scrnlist. ocrselect saves the captured pixels to a
' fixed image file under the startup path, then OCRs that file. checkallcfsj takes a
' pipe-separated list of trigger names and loads each record through getcfsjnrbymc. It then OCRs
' the record's area and applies the record's comparison; the change rule goes through checkareanr,
' which also writes the new text back. databasesj prepares the tables, and getcfsjlist and
' selectcfsjlist fill and tick Form2.CheckedListBox1. The code shares the state strConnect,
' websleeptime, interept_zd and curstep.
Imports System.IO
Imports System.Drawing
Imports System.Resources
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Threading
Module Module4
    ''' <summary>
    ''' SRCCOPY is the GDI raster operation that copies source pixels straight to the destination.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020
    Public Declare Function CreateCompatibleDC Lib "GDI32" (ByVal hDC As Integer) As Integer
    Public Declare Function CreateCompatibleBitmap Lib "GDI32" (ByVal hDC As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As Integer
    Public Declare Function SelectObject Lib "GDI32" (ByVal hDC As Integer, ByVal hObject As Integer) As Integer
    Public Declare Function BitBlt Lib "GDI32" (ByVal srchDC As Integer, ByVal srcX As Integer, ByVal srcY As Integer, ByVal srcW As Integer, ByVal srcH As Integer, ByVal desthDC As Integer, ByVal destX As Integer, ByVal destY As Integer, ByVal op As Integer) As Integer
    Public Declare Function DeleteDC Lib "GDI32" (ByVal hDC As Integer) As Integer
    Public Declare Function DeleteObject Lib "GDI32" (ByVal hObj As Integer) As Integer
    ''' <summary>
    ''' GetDC(0) returns the device context of the whole screen, which ocrselect uses as its capture
    ''' source.
    ''' </summary>
    Public Declare Function GetDC Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function ReleaseDC Lib "user32" (ByVal hwnd As Integer, ByVal hDC As Integer) As Integer

    ''' <summary>
    ''' The corners are screen pixels, top-left then bottom-right; 100,200 to 300,250 captures a
    ''' 200x50 area. The result is the trimmed OCR text, or "" on any failure, including a zero or
    ''' negative size.
    ''' </summary>
    Public Function ocrselect(ByVal sptx As Integer, ByVal spty As Integer, ByVal eptx As Integer, ByVal epty As Integer) As String
        Dim TmpBitmap As Bitmap
        Dim hBmp, hOldBmp, TmpDC, SrcDC, width, height As Integer
        Dim Document As MODI.Document = Nothing
        Try
            ' Removes the previous capture first; any error, such as the file not existing yet, is
            ' ignored.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\tmppicbox3.jpg", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception

        End Try
        ' Pumps pending window messages before the screen is read.
        Application.DoEvents()
        Try
            SrcDC = GetDC(0)
            TmpDC = CreateCompatibleDC(SrcDC)
            width = eptx - sptx
            height = epty - spty
            hBmp = CreateCompatibleBitmap(SrcDC, width, height)
            ' The new bitmap is selected into the memory DC so BitBlt can draw into it; the old
            ' object is kept so it can be restored.
            hOldBmp = SelectObject(TmpDC, hBmp)

            ' Copies the screen area starting at (sptx, spty) to the origin of the memory bitmap.
            Call BitBlt(TmpDC, 0, 0, width, height, SrcDC, sptx, spty, SRCCOPY)
            ' Putting the old object back detaches the capture bitmap, whose handle SelectObject
            ' returns into hBmp for FromHbitmap.
            hBmp = SelectObject(TmpDC, hOldBmp)
            TmpBitmap = Bitmap.FromHbitmap(New IntPtr(hBmp))
            ' The capture is redrawn onto a 32bpp RGB bitmap, and that copy is what gets saved.
            Dim newbmp As New Bitmap(width, height, Imaging.PixelFormat.Format32bppRgb)
            Using g As Graphics = Graphics.FromImage(newbmp)
                g.DrawImage(TmpBitmap, New Rectangle(0, 0, TmpBitmap.Width, TmpBitmap.Height))
                ' Written in TIFF format despite the .jpg name; MODI opens this same path below.
                newbmp.Save(Application.StartupPath + "\tmppicbox3.jpg", Imaging.ImageFormat.Tiff)
            End Using
            TmpBitmap.Dispose()
            newbmp.Dispose()
            ' FromHbitmap builds its own GDI+ copy, so the screen DC, memory DC and GDI bitmap can
            ' all be freed here.
            ReleaseDC(0, SrcDC)
            DeleteDC(TmpDC)
            DeleteObject(hBmp)

            Document = New MODI.Document
            Document.Create(Application.StartupPath + "\tmppicbox3.jpg")
            ' OCR in English with MODI's auto-orient and straighten options both on.
            Document.OCR(MODI.MiLANGUAGES.miLANG_ENGLISH, True, True)
            Dim image As MODI.Image
            Dim layout As MODI.Layout
            ' Only the first image's layout text is used.
            image = Document.Images.Item(0)
            layout = image.Layout
            ocrselect = layout.Text.Trim
        Catch ex As Exception
            ' An empty result makes checkallcfsj capture and OCR again.
            ocrselect = ""
        Finally
            ' Closing the document releases the image file, so the next capture can replace it.
            If Document IsNot Nothing Then Document.Close(False)
        End Try
    End Function

    ''' <summary>
    ''' Each statement has its own Try, so one that fails, for example because the table or column
    ''' already exists, does not stop the rest. scrnmc is the primary key, so trigger names are
    ''' unique, and czrq defaults to the insert time.
    ''' </summary>
    Public Sub databasesj()
        Try
            Dim cmd As OleDb.OleDbCommand
            Dim sqlstring As String
            cmd = New OleDb.OleDbCommand
            Dim conn As New OleDb.OleDbConnection(strConnect)
            conn.Open()
            cmd.Connection = conn
            Try
                sqlstring = "CREATE TABLE scrnlist(scrnid autoincrement(1,1) ,scrnmc text(255) primary key,scrnarea text(255),areanr text(255),pdfs text(50),tjnr text(50),act text(50),czrq datetime default now())"
                cmd.CommandText = sqlstring
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                sqlstring = "alter TABLE xmmx ADD scrnkey text(255) default ''"
                cmd.CommandText = sqlstring
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' act is already in CREATE TABLE, so this only succeeds on a scrnlist table that
                ' lacks the column and otherwise fails silently.
                sqlstring = "alter TABLE scrnlist ADD act text(50) default ''"
                cmd.CommandText = sqlstring
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' Replaces nulls in act and scrnkey with '', matching the column defaults.
                sqlstring = "update scrnlist set act='' where act is null"
                cmd.CommandText = sqlstring
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                sqlstring = "update xmmx set scrnkey='' where scrnkey is null"
                cmd.CommandText = sqlstring
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            conn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the list with every trigger name in scrnid order, trimmed. On a database error the
    ''' list stays as far as it got.
    ''' </summary>
    Public Sub getcfsjlist()
        Dim cmd As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        Try
            cmd = New OleDb.OleDbCommand
            Dim conn As New OleDb.OleDbConnection(strConnect)
            conn.Open()
            cmd.Connection = conn
            cmd.CommandText = "select * from scrnlist order by scrnid "
            reader = cmd.ExecuteReader
            Form2.CheckedListBox1.Items.Clear()
            If reader.HasRows Then
                Do While (reader.Read)
                    Form2.CheckedListBox1.Items.Add(Trim(reader.Item("scrnmc")))
                Loop
            End If
            reader.Close()
            conn.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears every tick, then ticks each item whose text equals one piece of cfsjtext split on
    ''' "|". "A|C" ticks A and C; names not in the list are ignored.
    ''' </summary>
    Public Sub selectcfsjlist(ByVal cfsjtext As String)
        Application.DoEvents()
        Dim i As Integer
        Dim s1 As String
        For i = 0 To Form2.CheckedListBox1.Items.Count - 1
            Form2.CheckedListBox1.SetItemChecked(i, False)
        Next
        For Each s1 In cfsjtext.Split("|")
            For i = 0 To Form2.CheckedListBox1.Items.Count - 1
                ' The match is an exact, case-sensitive string comparison against the item text.
                If s1 = Form2.CheckedListBox1.Items.Item(i).ToString Then
                    Form2.CheckedListBox1.SetItemChecked(i, True)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns the trimmed fields scrnarea|areanr|pdfs|tjnr|act joined by "|", or "" on error. With
    ''' no matching row the result stays Nothing, which VB string comparison treats as equal to "".
    ''' </summary>
    Public Function getcfsjnrbymc(ByVal cfsj As String) As String
        Application.DoEvents()
        Dim cmd As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        Try
            cmd = New OleDb.OleDbCommand
            Dim conn As New OleDb.OleDbConnection(strConnect)
            conn.Open()
            cmd.Connection = conn
            cmd.CommandText = "select * from scrnlist where scrnmc=?"
            cmd.Parameters.AddWithValue("?", Trim(cfsj))
            reader = cmd.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                getcfsjnrbymc = Trim(reader.Item("scrnarea").ToString) & "|" & Trim(reader.Item("areanr").ToString) & "|" & Trim(reader.Item("pdfs").ToString) & "|" & Trim(reader.Item("tjnr").ToString) & "|" & Trim(reader.Item("act").ToString)
                reader.Close()
            Else
                reader.Close()
            End If
            conn.Close()
        Catch ex As Exception
            getcfsjnrbymc = ""
        End Try
    End Function

    ''' <summary>
    ''' All triggers named in cfsj must pass, and an empty cfsj counts as passing. The function
    ''' returns False at the first failing, unknown or unconvertible trigger. Each trigger waits
    ''' websleeptime and then OCRs its area until text appears.
    ''' </summary>
    Public Function checkallcfsj(ByVal cfsj As String) As Boolean
        Application.DoEvents()
        Dim tjdp, tjfhz, tjsz0, tjsz1, tjact As String
        Dim cfsjqdz, cfsjnr As String
        Dim st(), ocrs As String
        If cfsj = "" Then
            checkallcfsj = True
        Else
            tjsz0 = ""
            ReDim st(5)
            checkallcfsj = False
            For Each tjsz0 In cfsj.Split("|")
                cfsjnr = getcfsjnrbymc(tjsz0)
                If cfsjnr <> "" Then
                    ' st(0) is the area, st(1) the last seen text, st(2) the operator, st(3) the
                    ' target value and st(4) the act step.
                    st = Split(cfsjnr, "|")
                    tjsz1 = st(0).Trim
                    tjdp = st(1).Trim
                    tjfhz = st(2).Trim
                    cfsjqdz = st(3).Trim
                    tjact = st(4).Trim
                    ' The area is written "x1,y1-x2,y2", optionally with parentheses.
                    ' "(10,20)-(110,60)" becomes "10,20-110,60", and the call below becomes
                    ' ocrselect(10, 20, 110, 60).
                    tjsz1 = Replace(tjsz1, "(", "")
                    tjsz1 = Replace(tjsz1, ")", "")
                    tjsz1 = Trim(tjsz1)
                    Thread.Sleep(websleeptime)
                    ocrs = ""
                    ' Repeats the OCR until it returns text. Only interept_zd set to True ends the
                    ' wait early, returning the current result: False, or True if an earlier
                    ' trigger passed.
                    Do
                        Application.DoEvents()
                        If interept_zd = True Then
                            Exit Function
                        Else
                            ocrs = ocrselect(CInt(tjsz1.Split("-")(0).Split(",")(0)), CInt(tjsz1.Split("-")(0).Split(",")(1)), CInt(tjsz1.Split("-")(1).Split(",")(0)), CInt(tjsz1.Split("-")(1).Split(",")(1)))
                        End If
                    Loop While (ocrs = "")
                    If ocrs <> "" Then
                        Try
                            ' Equality is an exact string comparison between the OCR text and the
                            ' target, so stray OCR characters make it fail.
                            If tjfhz = "等于（=）" Then
                                If ocrs = cfsjqdz Then
                                    checkallcfsj = True
                                Else
                                    checkallcfsj = False
                                    Exit Function
                                End If
                            End If
                        Catch ex As Exception
                            checkallcfsj = False
                            Exit Function
                        End Try
                        Try
                            ' The numeric operators convert both sides with CDbl. OCR "12.5"
                            ' against target "10" passes "大于（>）". Text that is not a number throws
                            ' and counts as a failure.
                            If tjfhz = "小于（<）" Then
                                If ocrs = "" Then ocrs = "0"
                                If CDbl(ocrs) < CDbl(cfsjqdz) Then
                                    checkallcfsj = True
                                Else
                                    checkallcfsj = False
                                    Exit Function
                                End If
                            End If
                        Catch ex As Exception
                            checkallcfsj = False
                            Exit Function
                        End Try
                        Try
                            If tjfhz = "小于等于（=<）" Then
                                If ocrs = "" Then ocrs = "0"
                                If CDbl(ocrs) <= CDbl(cfsjqdz) Then
                                    checkallcfsj = True
                                Else
                                    checkallcfsj = False
                                    Exit Function
                                End If
                            End If
                        Catch ex As Exception
                            checkallcfsj = False
                            Exit Function
                        End Try
                        Try
                            If tjfhz = "大于（>）" Then
                                If ocrs = "" Then ocrs = "0"
                                If CDbl(ocrs) > CDbl(cfsjqdz) Then
                                    checkallcfsj = True
                                Else
                                    checkallcfsj = False
                                    Exit Function
                                End If
                            End If
                        Catch ex As Exception
                            checkallcfsj = False
                            Exit Function
                        End Try
                        Try
                            If tjfhz = "大于等于（>=）" Then
                                If ocrs = "" Then ocrs = "0"
                                If CDbl(ocrs) >= CDbl(cfsjqdz) Then
                                    checkallcfsj = True
                                Else
                                    checkallcfsj = False
                                    Exit Function
                                End If
                            End If
                        Catch ex As Exception
                            checkallcfsj = False
                            Exit Function
                        End Try
                        Try
                            ' An operator text matching none of these branches leaves the result
                            ' unchanged, and the loop moves on to the next trigger.
                            If tjfhz = "不等于（<>）" Then
                                If ocrs <> cfsjqdz Then
                                    checkallcfsj = True
                                Else
                                    checkallcfsj = False
                                    Exit Function
                                End If
                            End If
                        Catch ex As Exception
                            checkallcfsj = False
                            Exit Function
                        End Try
                        ' The change rule passes only when the OCR text differs from the stored
                        ' text. checkareanr stores the new text, so the next check compares
                        ' against it.
                        If tjfhz = "改变" Then
                            If checkareanr(tjsz0, ocrs) = True Then
                                checkallcfsj = True
                            Else
                                checkallcfsj = False
                                Exit Function
                            End If
                        End If
                    End If
                Else
                    ' A name with no record, or a failed lookup, fails the whole check.
                    checkallcfsj = False
                    Exit Function
                End If
                Try
                    If checkallcfsj = True Then
                        If tjact <> "" Then
                            ' For example, act "5" sets curstep to 3. A non-numeric act is skipped.
                            ' If several passing triggers have an act, the last one wins.
                            curstep = CDbl(tjact) - 2
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
        End If
    End Function

    ''' <summary>
    ''' Returns True and saves tmpareanr as the new areanr when it differs from the stored value. It
    ''' returns False when the values are equal, when no row matches, or on error. With stored
    ''' "100", OCR "105" updates the row and returns True; a second "105" then returns False.
    ''' </summary>
    Public Function checkareanr(ByVal cfsj As String, ByVal tmpareanr As String) As Boolean
        Application.DoEvents()
        Dim cmd As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        Try
            cmd = New OleDb.OleDbCommand
            Dim conn As New OleDb.OleDbConnection(strConnect)
            conn.Open()
            cmd.Connection = conn
            cmd.CommandText = "select * from scrnlist where scrnmc=?"
            cmd.Parameters.AddWithValue("?", cfsj)
            reader = cmd.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                ' Only the stored value is trimmed; checkallcfsj passes text that is already
                ' trimmed.
                If Trim(reader.Item("areanr")) = tmpareanr Then
                    reader.Close()
                    checkareanr = False
                Else
                    reader.Close()
                    ' The command is reused after the reader closes. OleDb parameters are
                    ' positional, so they must be added in the order of the ? markers: areanr
                    ' first, then scrnmc.
                    cmd.CommandText = "update scrnlist set areanr=? where scrnmc=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("?", tmpareanr)
                    cmd.Parameters.AddWithValue("?", cfsj)
                    cmd.ExecuteNonQuery()
                    checkareanr = True
                End If
            Else
                reader.Close()
            End If
            conn.Close()
        Catch ex As Exception
            checkareanr = False
        End Try
    End Function

End Module
