' Holds the shared state and database helpers of an automatic form-filling tool: the active
' scheme, run settings, the imported data table and the Jet database that stores schemes. Schemes
' live in systemdata.mdb beside the executable, with one header row per scheme in xmlist and its
' numbered steps in xmmx, both keyed by xmid. createdb builds that file and its tables, and the
' other database helpers expect them to exist. Imported rows sit in the public dt, which
' autoexecsend reads cell by cell during a run and showlistbox1 lists by column. checkreg turns
' two entered strings into a code through GetNumbershj_zc and its helpers and compares it with a
' third.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Management
Module Module3

    Public auto_mouse_key As Boolean = False
    Public autoexeccs As Integer = 0   '启动运行设置
    Public autoexecjg As Integer = 0   '启动运行间隔秒
    Public autoexecjgcs As Integer = 1   '启动运行间隔秒
    Public automousegdz1 As Integer = 120
    Public automousegdz2 As Integer = -120
    Public xmjlversion As String = "2.0"
    Public checkregday As Integer = 0
    Public regok1 As Boolean
    Public regoktome As Boolean
    Public tmpjqm1 As String
    Public tmpsyr1 As String
    Public tmptregcode As String
    '方案
    Public faid As Integer = 0
    Public famc As String = ""
    ''' <summary>
    ''' 1-based row number that autoexecsend reads instead of its own row argument while onlyrowset
    ''' is True.
    ''' </summary>
    Public curinputdata As Integer = 1
    Public onlyrowset As Boolean = False
    '执行
    Public curstep As Integer = 0   '当前执行步骤的序号（从0开始）
    Public interept_zd As Boolean = False   '停止执行
    Public websleeptime As Integer = 500   '触发条件截图前等待毫秒

    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" _
        (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Public Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" _
                (ByVal hwnd1 As Integer, ByVal hWnd2 As Integer, _
                ByVal lpsz1 As String, ByVal lpsz2 As String) As Integer
    ''' <summary>
    ''' Declared with a String lParam so that WM_GETTEXT can copy a window's text into a
    ''' caller-supplied buffer, sized from WM_GETTEXTLENGTH.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "User32.dll" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer
    Public Const WM_GETTEXTLENGTH As Integer = &HE
    Public Const WM_GETTEXT As Integer = &HD

    Declare Function WindowFromPoint Lib "user32" (ByVal xyPoint As Point) As IntPtr

    Public ds As New DataSet
    ''' <summary>
    ''' Every helper that reads this table falls into its Catch while it is still Nothing.
    ''' </summary>
    Public dt As DataTable
    Public pass As String = "YOUR_DATABASE_PASSWORD"

    ''' <summary>
    ''' Built once when the module initializes, from pass and the startup folder, so later changes
    ''' to pass do not reach it.
    ''' </summary>
    Public strConnect As String = "Provider=Microsoft.Jet.OLEDB.4.0;;Jet OleDb:DataBase Password=" & pass & ";" & _
                                "Data Source=" & Application.StartupPath & "\systemdata.mdb;" & _
                                "Persist Security Info=False;"

    ''' <summary>
    ''' Returns one cell of dt as text, or "" when the row is out of range, the column name is
    ''' unknown or dt is not set.
    ''' </summary>
    Function autoexecsend(ByVal rowxh As Integer, ByVal colmmc As String) As String
        Dim ret As String = ""
        Try
            ' With onlyrowset every call reads the same row, curinputdata, whatever rowxh is
            ' passed.
            If onlyrowset Then
                If dt.Rows.Count >= curinputdata Then
                    ret = dt.Rows(curinputdata - 1).Item(colmmc).ToString
                End If
            Else
                ' Rows are 1-based here: rowxh 3 reads dt.Rows(2), and a rowxh above the row count
                ' returns "".
                If dt.Rows.Count >= rowxh Then
                    ret = dt.Rows(rowxh - 1).Item(colmmc).ToString
                End If
            End If


        Catch ex As Exception
            ret = ""
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Pushes the pending changes of one DataSet table back to the Access table of the same name;
    ''' the command builder derives insert, update and delete commands from the select, and any
    ''' failure propagates to the caller instead of returning False.
    ''' </summary>
    Function BulkCopy(ByVal ds As Object, ByVal DestinationTableName As String) As Boolean
        Dim sqlStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;" & _
            "Jet OleDb:DataBase Password=" & pass & ";Data Source=" & Application.StartupPath & "\systemdata.mdb;"
        Dim conn As New OleDbConnection(sqlStr)
        conn.Open()
        Dim da As New OleDbDataAdapter("select * from " & DestinationTableName, conn)
        '生成一个命令生成器和Dataset表的更新命令相关
        Dim cb As New OleDbCommandBuilder(da)
        '将dataset的变动提交给数据库
        da.Update(ds.Tables(DestinationTableName))
        conn.Close()
        conn.Dispose()
        Return True
    End Function
    ''' <summary>
    ''' Fills Form2.ComboBox3 with "无" at index 0 followed by every column name of dt, so index 0
    ''' always means no column; if dt is Nothing only "无" remains.
    ''' </summary>
    Public Sub showlistbox1()
        Try
            Form2.ComboBox3.Items.Clear()
            Form2.ComboBox3.Items.Add("无")
            Dim i As Integer
            For i = 0 To dt.Columns.Count - 1 Step 1
                Form2.ComboBox3.Items.Add(dt.Columns(i).ColumnName)
            Next
            Form2.ComboBox3.SelectedIndex = 0
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Deleting the active scheme also resets the current scheme state and the form title before
    ''' the rows go.
    ''' </summary>
    Public Sub delexitfanganxh(ByVal tfaxh As Integer)
        If tfaxh = faid Then
            faid = 0
            famc = ""
            Form2.Text = "小蜜精灵（自动填单系统）"
        End If
        Try
            Dim my_append_command As New OleDbCommand() '定义一个数据操作的命令
            Dim my_append_conn As New OleDbConnection(strConnect)
            my_append_conn.Open()
            my_append_command.Connection = my_append_conn
            ' Both tables share xmid, so the two deletes remove the scheme header and all its
            ' steps; any database error is swallowed.
            Dim app_str As String = "delete from  xmlist  where xmid=" & tfaxh
            my_append_command.CommandText = app_str
            my_append_command.ExecuteNonQuery()
            app_str = "delete from  xmmx  where xmid=" & tfaxh
            my_append_command.CommandText = app_str
            my_append_command.ExecuteNonQuery()
            my_append_conn.Close()
            my_append_conn.Dispose()
        Catch ex As Exception
        End Try

    End Sub
    '取得所有最可方案序号

    Public Function getmaxfanganxh() As Integer
        ' Ends up as the highest xmid in xmlist, or 0 when the table is empty or the query fails.
        Dim mltid As Integer
        Try
            Dim my_append_command As New OleDbCommand() '定义一个数据操作的命令
            Dim mdr As OleDbDataReader
            mltid = 0
            Dim mysql As String = "select max(xmid) as faxh from xmlist  "
            Dim my_append_conn As New OleDbConnection(strConnect)
            my_append_conn.Open()
            my_append_command.Connection = my_append_conn
            my_append_command.CommandText = mysql
            mdr = my_append_command.ExecuteReader
            If mdr.HasRows Then
                mdr.Read()
                ' Jet returns one row even when xmlist is empty, with a Null max, so HasRows is
                ' true; that Null counts as 0.
                If Not IsDBNull(mdr.Item("faxh")) Then mltid = mdr.Item("faxh")
            Else
                mltid = 0
            End If
            mdr.Close()
            my_append_conn.Close()
            my_append_conn.Dispose()
            Return mltid
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Checks at most about once a month whether a newer version number is published, and shows a
    ''' message if so; every failure is silent.
    ''' </summary>
    Public Sub checkversion()
        Try
            Dim toda As Integer = Format(Now, "yyyyMMdd")
            ' Dates are compared as yyyyMMdd integers, where one month later on the same day adds
            ' 100; a missing or non-numeric setting throws here, skipping the save and going
            ' straight to the download.
            If toda - CInt(My.Settings("updatestr").ToString) < 100 Then
                Exit Sub
            Else
                My.Settings("updatestr") = Format(Now, "yyyyMMdd")
            End If
        Catch ex As Exception
        End Try

        Try
            If My.Computer.FileSystem.FileExists("xmjlversion.txt") Then
                My.Computer.FileSystem.DeleteFile("xmjlversion.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
            End If
            ' The downloaded text is expected as name=number; filecontent(1) is the part after the
            ' first "=", and a file with no "=" throws into the Catch.
            My.Computer.Network.DownloadFile("http://www.mimedor.example/xmjlversion.txt", "xmjlversion.txt")
            Dim txt As String = My.Computer.FileSystem.ReadAllText("xmjlversion.txt")
            Dim filecontent(2) As String
            filecontent = Split(txt, "=")
            If CDbl(xmjlversion) < CDbl(filecontent(1)) Then
                MsgBox("有最新版本，请到作者网站下载更新！", MsgBoxStyle.Information, "升级提示")
            End If
            My.Computer.FileSystem.DeleteFile("xmjlversion.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Returns "" whenever USB_Serial2 throws.
    ''' </summary>
    Function getdiskserial() As String
        Try
            Dim ser As New USB_Serial2
            getdiskserial = ser.GetSerialNumber

        Catch ex As Exception
            getdiskserial = ""

        End Try
    End Function

    ''' <summary>
    ''' Moves the last two characters in front of the first six, e.g. "12345678" becomes "78123456";
    ''' longer strings lose their middle characters.
    ''' </summary>
    Function sh1(ByVal s As String) As Object
        Try
            sh1 = Right(s, 2) & Left(s, 6)
        Catch ex As Exception
            sh1 = ""
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when tmpzcm equals the derived code or its sh1 rearrangement; a mismatch
    ''' leaves the default False.
    ''' </summary>
    Function checkreg(ByVal tmpjqm As String, ByVal tmpsyr As String, ByVal tmpzcm As String) As Boolean
        Dim mltid As Long
        Dim tastr As String
        Dim pdregoktome As Boolean = False
        ' Blank inputs fail at once without touching checkregday.
        If Trim(tmpjqm) = "" Or tmpsyr = "" Or tmpzcm = "" Then
            Return False
        End If
        Try
            Dim tmpjqm3 As String
            tmpjqm3 = Trim(tmpzcm)
            mltid = CLng(Trim(tmpjqm))
            tastr = Trim(tmpsyr)
            Dim slen As Integer = 0
            Dim madeslen As Integer = Len(tastr)

            For slen = 1 To madeslen
                ' Halving is Double division rounded to even when stored in the Long, e.g.
                ' 30000001 becomes 15000000, while 5000 halves to 2500 and is lifted to 10002500,
                ' so the value never drops below 10000000 before the character code is added.
                If mltid / 2 < 10000000 Then
                    mltid = mltid / 2 + 10000000
                Else
                    mltid = mltid / 2
                End If
                mltid = mltid + AscW(Mid(tastr, slen, 1))
            Next
            mltid = GetNumbershj_zc(mltid)
            ' Keeps the first 3 and last 5 digits; a number of 8 or fewer digits overlaps, so 200
            ' becomes "200200".
            tastr = Left(Trim(Str(mltid)), 3) + Right(Trim(Str(mltid)), 5)
            If tastr = tmpjqm3 Then
                checkreg = True
                ' Success records the year and month as yyyyMM00.
                checkregday = (Now.Year * 10000) + (Now.Month * 100)
            End If
            regok1 = False
            regoktome = True
            ' The second accepted form is the same code passed through sh1.
            tastr = sh1(tastr)
            If tastr = tmpjqm3 Then
                checkreg = True
                checkregday = (Now.Year * 10000) + (Now.Month * 100)
            End If
            regok1 = False
            regoktome = True
        Catch ex As Exception
            checkreg = False
            ' Any exception, such as a non-numeric tmpjqm, records the full yyyyMMdd and returns
            ' False.
            checkregday = (Now.Year * 10000) + (Now.Month * 100) + (Now.Day)
        End Try

    End Function

    ''' <summary>
    ''' Derives a number from strp's digits: they are interleaved by Getsort, summed by GetNumbershj
    ''' and combined below; any exception leaves the result 0.
    ''' </summary>
    Function GetNumbershj_zc(ByVal strp As Long) As Long
        Dim tastr As String
        Try
            Dim mltid As Long
            tastr = Trim(Str(strp))
            tastr = GetNumbers(tastr)
            tastr = Getsort(tastr)
            tastr = GetNumbershj(tastr)
            ' The digit sum is short, so Left 8 and Right 6 both take all of it and the result is
            ' five times the sum, e.g. 40 gives 120 + 80 = 200.
            tastr = Left(Trim(Str(CLng(Left(tastr, 8)) * 3 + 2 * CLng(Right(tastr, 6)))), 8)
            mltid = CLng(tastr)
            GetNumbershj_zc = mltid
            Exit Function
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Sums the digits, e.g. "162534" gives 21; a blank string deliberately fails in CInt(""), as
    ''' does any non-digit character.
    ''' </summary>
    Public Function GetNumbershj(ByVal strp As String) As String
        Dim i As Char
        Dim mlInt As Integer = 0
        If strp Is Nothing OrElse strp.Trim() = "" Then mlInt = CInt("")
        For Each i In strp
            mlInt += CInt(i.ToString())
        Next

        Return mlInt.ToString()
    End Function

    ''' <summary>
    ''' Keeps only characters Char.IsNumber accepts, so the leading space or minus sign produced by
    ''' Str is dropped, e.g. "-1234" becomes "1234".
    ''' </summary>
    Public Function GetNumbers(ByVal strp As String) As String
        Dim result As String = String.Empty
        Dim i As Char
        If strp Is Nothing OrElse strp.Trim() = "" Then result = ""
        For Each i In strp
            If Char.IsNumber(i) Then result += i.ToString()
        Next

        GetNumbers = result

    End Function

    ''' <summary>
    ''' Interleaves the first half with the second half read backwards, e.g. "123456" gives
    ''' "162534".
    ''' </summary>
    Function Getsort(ByVal strp As String) As String
        Dim s1, s2 As String
        Dim w As Char
        Try
            Getsort = String.Empty
            If strp Is Nothing OrElse strp.Trim() = "" Then Getsort = ""
            ' Len / 2 is rounded to even, so a length of 7 gives two halves of 4 sharing the
            ' middle character and a length of 9 gives halves of 4 that skip it.
            s1 = Left(strp, Len(strp) / 2)
            s2 = Right(strp, Len(strp) / 2)
            For Each w In s1
                Getsort += w + Right(s2, 1)
                s2 = Left(s2, Len(s2) - 1)
            Next
            Exit Function
        Catch ex As Exception
            Getsort = strp
        End Try
    End Function

    ''' <summary>
    ''' Creates the password-protected database and its three tables; if the file already exists
    ''' Create throws and nothing else runs.
    ''' </summary>
    Sub createdb()
        Try
            Dim dbName, aCatalog
            Dim my_append_command As New OleDbCommand() '定义一个数据操作的命令
            Dim my_append_conn As New OleDbConnection(strConnect)

            dbName = "systemdata.mdb"
            aCatalog = CreateObject("ADOX.Catalog")
            ' The file must exist before the connection built from strConnect can open it, so this
            ' precedes Open.
            aCatalog.Create("provider=microsoft.jet.oledb.4.0;;Jet OleDb:DataBase Password=" & pass & ";data source=" & Application.StartupPath & "\" & dbName)


            aCatalog = Nothing
            '建立方案清单表
            my_append_conn.Open()
            my_append_command.Connection = my_append_conn
            ' xmid numbers schemes from 1, which keeps 0 free to mean no scheme in faid and
            ' getmaxfanganxh.
            Dim app_str As String = "CREATE TABLE xmlist(xmid autoincrement(1,1) primary key,xmmc text(255),fbl nVarChar(50),cjrq datetime default now())"
            my_append_command.CommandText = app_str
            my_append_command.ExecuteNonQuery()

            '建立方案细节表
            app_str = "CREATE TABLE xmmx(xmid int ,xh integer,x int,y int,jgsj nVarChar(50),buttonid nVarChar(50),data text(255),bkey nVarChar(50))"
            my_append_command.CommandText = app_str
            my_append_command.ExecuteNonQuery()
            ' The composite key makes each step number unique within one scheme.
            app_str = "alter TABLE xmmx ADD Primary KEY (xmid,xh)"
            my_append_command.CommandText = app_str
            my_append_command.ExecuteNonQuery()

            '建立双击插入单元格文本表
            app_str = "CREATE TABLE impdata(id int)"
            my_append_command.CommandText = app_str
            my_append_command.ExecuteNonQuery()


            my_append_conn.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes an embedded byte-array resource to a file in the startup folder; a missing or
    ''' non-byte resource fails silently.
    ''' </summary>
    Sub readresourcefile(ByVal resourname As String, ByVal filename As String)
        Try
            Dim buffer() As Byte
            Dim manager As Resources.ResourceManager = My.Resources.ResourceManager
            buffer = CType(manager.GetObject(resourname), Byte())
            ' FileMode.Create overwrites any existing file of that name.
            Dim file As New FileStream(Application.StartupPath & "\" & filename, FileMode.Create)
            Dim writer As New BinaryWriter(file)

            writer.Write(buffer)


            file.Close()
        Catch ex As Exception
        End Try
    End Sub

End Module
