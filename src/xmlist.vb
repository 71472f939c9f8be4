' Shows the records of the xmlist table in a grid and lets the user open, delete or clear one.
' Opening stores the selected row's id and name in the shared variables faid and famc and retitles
' Form2. It then rebuilds Form2.ListView1 from the xmmx rows with that id, in xh order, and closes
' this form. Open and delete act on the first selected grid row; if none is selected, the index
' throws and the exception's message is shown.
Imports System.Data.OleDb
Public Class xmlist
    Private Sub xmlist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Loads the xmlist table of the typed dataset that supplies the grid's rows.
        Me.XmlistTableAdapter.Fill(Me.SystemdataDataSet.xmlist)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim msgboxresult As MsgBoxResult
        Dim cmd As OleDbCommand
        Dim con As OleDbConnection
        msgboxresult = MsgBox("请确认是否打开该方案？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "提示信息")
        If msgboxresult = MsgBoxResult.No Then

        Else

            Try

                ' Cell 1 supplies the name for the title; cell 0 supplies the id used in the query
                ' below.
                famc = Me.DataGridView1.SelectedRows(0).Cells(1).Value
                faid = Me.DataGridView1.SelectedRows(0).Cells(0).Value

                Form2.Text = "小蜜精灵（自动填单系统） - " & famc


                Dim strSQL As String
                Dim FAReader As OleDbDataReader
                cmd = New OleDbCommand
                con = New OleDbConnection(strConnect)
                con.Open()
                cmd.Connection = con

                ' faid is concatenated without quotes, so xmid is matched as a number.
                strSQL = "select * from xmmx where xmid=" & faid & " order by xh"
                cmd.CommandText = strSQL
                FAReader = cmd.ExecuteReader


                Form2.ListView1.Items.Clear()
                If FAReader.HasRows Then
                    Do While FAReader.Read
                        Form2.ListView1.Items.Add(Trim(Str(FAReader.Item("xh"))))
                        ' Items are addressed as xh - 1, so xh must start at 1 with no gaps. For
                        ' example, xh 1, 2, 3 fill items 0, 1, 2, but xh 1, 3 would ask for item 2
                        ' when only two exist and throw into the Catch.
                        Form2.ListView1.Items.Item(FAReader.Item("xh") - 1).SubItems.Add(FAReader.Item("x"))
                        Form2.ListView1.Items.Item(FAReader.Item("xh") - 1).SubItems.Add(FAReader.Item("y"))
                        Form2.ListView1.Items.Item(FAReader.Item("xh") - 1).SubItems.Add(FAReader.Item("jgsj"))
                        Form2.ListView1.Items.Item(FAReader.Item("xh") - 1).SubItems.Add(FAReader.Item("buttonid"))
                        Form2.ListView1.Items.Item(FAReader.Item("xh") - 1).SubItems.Add(FAReader.Item("data"))
                        Form2.ListView1.Items.Item(FAReader.Item("xh") - 1).SubItems.Add(FAReader.Item("bkey"))
                        Form2.ListView1.Items.Item(FAReader.Item("xh") - 1).SubItems.Add(FAReader.Item("scrnkey"))
                    Loop

                End If
                ' The reader is closed before its connection is closed and disposed.
                FAReader.Close()
                con.Close()
                con.Dispose()
                Me.Close()

            Catch ex As Exception
                ' Releases the connection when any step fails.
                If con IsNot Nothing Then con.Dispose()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示信息")
            End Try


        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Resets the shared id and name so Form2 shows no open record.
        famc = ""
        faid = 0
        Form2.Text = "小蜜精灵（自动填单系统）"
        Form2.ListView1.Items.Clear()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim msgboxresult As MsgBoxResult
        msgboxresult = MsgBox("请确认是否删除该方案？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "提示信息")
        If msgboxresult = MsgBoxResult.No Then

        Else
            Try
                ' Passes the same first-cell id that opening uses as faid.
                delexitfanganxh(Me.DataGridView1.SelectedRows(0).Cells(0).Value)

                ' The grid row is removed only after the call returns without throwing.
                Me.DataGridView1.Rows.Remove(Me.DataGridView1.SelectedRows(0))
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示信息")
            End Try
        End If
    End Sub
End Class
