Imports System.Data.OleDb

Public Class dataimport
    ''' <summary>
    ''' Full path of the most recently chosen file; Button4 and a delimiter change in ComboBox1
    ''' re-read this path without showing the dialog again.
    ''' </summary>
    Dim tmpFilePath As String
    Dim SheetName As String
    Dim tmpfister As Integer = 1
    ''' <summary>
    ''' Adds a table named 数据表 to ds and binds the grid to it. If a table of that name already
    ''' exists, Add throws, the empty Catch swallows it and dt keeps whatever it referenced before.
    ''' </summary>
    Private Sub createtable()

        Try
            dt = ds.Tables.Add("数据表")
        Catch ex As Exception

        End Try
        DataGridView1.DataSource = dt

    End Sub
    ''' <summary>
    ''' Lets the user pick a file. A .txt file is parsed with the delimiter chosen in ComboBox1. A
    ''' .xls or .xlsx file is read from its Sheet1 through OLE DB. The grid, the row count on Form2
    ''' and the start row are then reset.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '按钮选择文件，通过选择不同分隔符，选取相应的
        Dim i As Integer
        Try

            OpenFileDialog1.Filter = _
     "Microsoft Office Excel 工作簿(*.xls;*.xlsx)|*.xls;*.xlsx|文本文件(*.txt)|*.txt"
            ' Cancelling the dialog leaves tmpFilePath and the loaded data unchanged.
            If OpenFileDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            '读取选择的文件
            tmpFilePath = OpenFileDialog1.FileName
            '判断是不是txt，txt分割符可选
            If LCase(Microsoft.VisualBasic.Right(tmpFilePath, 3)) = "txt" Then
                '将TXT文件导入到表里
                GettxtToDataTableBySheet(tmpFilePath)
                ' The delimiter box is only enabled for text files, because its
                ' SelectedIndexChanged handler re-parses tmpFilePath as text.
                ComboBox1.Enabled = True
            Else
                ComboBox1.Enabled = False
            End If

            '判断是xls就用OLEDB方法导入
            If LCase(Microsoft.VisualBasic.Right(tmpFilePath, 3)) = "xls" Or LCase(Microsoft.VisualBasic.Right(tmpFilePath, 4)) = "xlsx" Then
                Try
                    dt.Rows.Clear()
                    dt.Columns.Clear()
                Catch ex As Exception
                End Try
                ' Only the sheet named Sheet1 is read; the "$" suffix is how the Excel OLE DB
                ' provider names a whole worksheet.
                SheetName = "Sheet1"
                dt = GetExcelToDataTableBySheet(tmpFilePath, SheetName & "$")
                DataGridView1.DataSource = dt

            End If
            '保护工作簿,设置不能排序
            For i = 0 To DataGridView1.Columns.Count - 1
                ' Sorting is turned off so grid row positions stay aligned with dt row positions,
                ' which the double-click start-row logic depends on.
                DataGridView1.Columns.Item(i).SortMode() = DataGridViewColumnSortMode.NotSortable
            Next

            Form2.TextBox3.Text = Trim(Str(DataGridView1.Rows.Count))
            ' Setting the text raises TextBox1_TextChanged, which makes row 1 the starting row.
            TextBox1.Text = "1"
            showlistbox1() '列表框中显示导入的信息

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示信息")
        End Try

    End Sub
    ''' <summary>
    ''' Opens the workbook through the ACE OLE DB provider and returns the sheet's rows as a new
    ''' DataTable. Errors are rethrown to the caller after the connection is disposed.
    ''' </summary>
    Public Shared Function GetExcelToDataTableBySheet(ByVal FileFullPath As String, _
             ByVal SheetName As String) As DataTable
        Dim conn As OleDb.OleDbConnection = Nothing
        Try
            Dim connStr As String

            ' HDR=Yes takes the first sheet row as column names, and IMEX=1 reads mixed-type
            ' columns as text.
            connStr = "Provider=Microsoft.Ace.OleDb.12.0;data source=" & FileFullPath & ";Extended Properties='Excel 12.0; HDR=Yes; IMEX=1'"
            conn = New OleDb.OleDbConnection(connStr)
            conn.Open()
            Dim ds As New DataSet
            ' For example, SheetName "Sheet1$" gives "SELECT * FROM [Sheet1$]".
            Dim da As New OleDb.OleDbDataAdapter(String.Format("SELECT * FROM [{0}]", SheetName), conn)
            da.Fill(ds, SheetName)
            conn.Close()
            conn.Dispose()
            ' The filled table stays usable after the connection is closed, since Fill has already
            ' copied the rows into the DataSet.
            Return ds.Tables(0)

        Catch ex As Exception
            ' The caller reports the error and keeps its table.
            If conn IsNot Nothing Then conn.Dispose()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Copies every row of sdatatable into the Access table t through strConnect. The first block
    ''' creates t with one varchar(200) column per source column. The second block loads t's current
    ''' rows, appends the new ones and writes them back with a command builder.
    ''' </summary>
    Public Sub GetdatatableToaccess(ByVal sdatatable As DataTable)
        'datatable写入到access
        '将datatable数据写入access
        'DataAdapter的Upate方法更新数据
        Try
            Dim cmd As OleDbCommand
            Dim conn As New OleDbConnection(strConnect)
            conn.Open()
            Dim tmpsql As String
            tmpsql = "create table t("
            Dim i As Integer
            For i = 0 To sdatatable.Columns.Count - 1
                ' Brackets are stripped from column names so they can be wrapped in brackets
                ' safely. For example, columns Name and A[1] build "create table t([Name]
                ' varchar(200),[A1] varchar(200),".
                tmpsql = tmpsql & "[" & Replace(Replace(sdatatable.Columns(i).ColumnName, "[", ""), "]", "") & "]" & " varchar(200)" & ","
            Next

            ' Drops the trailing comma before ")" is appended. With zero columns this leaves
            ' "create table t" and the statement fails.
            tmpsql = Microsoft.VisualBasic.Left(tmpsql, Len(tmpsql) - 1)

            tmpsql = tmpsql & ")"
            cmd = New OleDbCommand(tmpsql, conn)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                ' Table t is there from an earlier export.
            End Try
            conn.Close()
            conn.Dispose()
        Catch ex As Exception

        End Try
        ' Runs even if the create step failed, so rows are appended to an existing t.
        Try

            Dim conn As New OleDbConnection(strConnect)
            Dim da As OleDbDataAdapter = New _
             OleDbDataAdapter("SELECT * FROM t", conn)
            ' The builder generates the INSERT command that da.Update uses for the added rows.
            Dim builder As OleDbCommandBuilder = _
             New OleDbCommandBuilder(da)
            Dim ds As New DataSet()
            ' Existing rows of t are loaded only so new rows can be added beside them; Update
            ' sends just the rows whose state is Added.
            da.Fill(ds, "t")
            Dim dt As DataTable = ds.Tables("t")
            Dim r1, r2 As DataRow

            For Each r1 In sdatatable.Rows

                '2) 利用NewRow方法建立新的DataRow对象
                r2 = dt.NewRow()
                '3) 填入内容到新增的DataRow对象
                For Each column As DataColumn In sdatatable.Columns
                    Try
                        ' A column that t lacks makes this assignment throw; that cell is skipped
                        ' and the rest of the row is still copied.
                        r2(column.ColumnName) = r1(column.ColumnName)
                    Catch ex As Exception

                    End Try
                Next
                '4) 将新增的DataRow加入至DataTable对象
                dt.Rows.Add(r2)
            Next

            da.Update(dt)
            conn.Close()
            conn.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "提示信息1")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds dt from a delimited text file. The first line supplies the column names, and each
    ''' later line becomes one row. The grid is unbound during the load and rebound afterwards.
    ''' </summary>
    Private Sub GettxtToDataTableBySheet(ByVal FileFullPath As String)
        Try

            Dim CsvParser As Microsoft.VisualBasic.FileIO.TextFieldParser
            Dim currentRow() As String
            Dim line As String
            Dim colNumber As Integer
            ' Tab is the default; 空格 maps to a single space, and any unrecognised ComboBox1 text
            ' keeps tab.
            line = vbTab
            colNumber = 0
            If ComboBox1.Text = "TAB" Then line = vbTab
            If ComboBox1.Text = "," Then line = ","
            If ComboBox1.Text = "|" Then line = "|"
            If ComboBox1.Text = "空格" Then line = " "
            ' VB compares Nothing equal to "", so this also exits when no file has been chosen
            ' yet.
            If FileFullPath = "" Then
                Exit Sub
            End If
            '刚加的（清空）
            DataGridView1.DataSource = Nothing
            DataGridView1.SuspendLayout()
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()
            DataGridView1.Refresh()

            ' dt itself is emptied rather than replaced, so any other holder of the same reference
            ' sees the new contents.
            dt.Rows.Clear()
            dt.Columns.Clear()
            ' Encoding.Default reads the file in the system's ANSI code page.
            CsvParser = New Microsoft.VisualBasic.FileIO.TextFieldParser(FileFullPath, System.Text.Encoding.Default)

            Using CsvParser
                With CsvParser
                    .TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                    '分隔符
                    .Delimiters = New String() {line}
                    If (Not CsvParser.EndOfData) Then
                        '读取表头
                        currentRow = CsvParser.ReadFields()

                        For Each a As String In currentRow
                            ' currentRow(colNumber) is the same value as a. A duplicate header
                            ' name throws, and the outer Catch reports it; an empty one gets a
                            ' default name such as Column1.
                            dt.Columns.Add(currentRow(colNumber))
                            colNumber = colNumber + 1
                        Next
                    End If

                    While Not CsvParser.EndOfData
                        Try
                            currentRow = CsvParser.ReadFields()
                            ' A line with more fields than dt has columns throws
                            ' ArgumentException. Fewer fields leave the remaining cells empty.
                            dt.Rows.Add(currentRow)
                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                            MsgBox("Line " & ex.Message & " is invalid.  Skipping")
                        Catch ex As ArgumentException
                            MsgBox("Line " & Join(currentRow, line) & " is invalid.  Skipping")
                        End Try
                    End While
                End With
            End Using
            '刚加的（显示所有内容）
            DataGridView1.DataSource = dt

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示信息")
        End Try
    End Sub

    ''' <summary>
    ''' Re-parses the current file with the newly chosen delimiter.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        GettxtToDataTableBySheet(tmpFilePath)
    End Sub

    Private Sub dataimport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The adapter fill is the first step, so a failure here also skips createtable and the
            ' start-row setup, since the whole block shares one Catch.
            Me.ImpdataTableAdapter.Fill(Me.SystemdataDataSet.impdata)
            createtable() '创建一个datatable
            ComboBox1.Text = "TAB"
            ' Keeps the stored start row within the loaded row count, falling back to 1.
            If curinputdata > dt.Rows.Count Then
                curinputdata = 1
            End If
            TextBox1.Text = Trim(Str(curinputdata))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Validates the 1-based start row. It stores it in curinputdata and shows on Form2 how many
    ''' rows remain from there.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            If CInt(TextBox1.Text) > dt.Rows.Count Then
                MsgBox("开始数据行不能大于导入的数据总数！", MsgBoxStyle.Information, "提示")
                Exit Sub
            Else
                curinputdata = CInt(TextBox1.Text)
                ' For example, 10 rows with a start of 3 gives 10 - 3 + 1 = 8.
                Form2.TextBox3.Text = Trim(Str(dt.Rows.Count - curinputdata + 1))
            End If
        Catch ex As Exception
            ' Non-numeric or empty text makes CInt throw, which resets the start row to 1.
            curinputdata = 1 '设置自动执行的数据记录
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim iRet As Microsoft.VisualBasic.MsgBoxResult '询问框
        iRet = MsgBox("请确认是否清空已导入的数据？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "提示信息") '询问框
        If iRet = MsgBoxResult.No Then '询问是否
            Exit Sub
        End If
        ' Only dt is cleared; tmpFilePath is kept, so Button4 can reload the same file.
        dt.Rows.Clear() '清空
        dt.Columns.Clear() '清空
    End Sub

    ''' <summary>
    ''' Same steps as Button1 but without the file dialog, re-reading tmpFilePath.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim i As Integer
        Try
            '重新读取选择的文件
            '判断是不是txt，txt分割符可选
            If LCase(Microsoft.VisualBasic.Right(tmpFilePath, 3)) = "txt" Then
                '将TXT文件导入到表里
                GettxtToDataTableBySheet(tmpFilePath)
                ComboBox1.Enabled = True
            Else
                ComboBox1.Enabled = False
            End If

            '判断是xls就用OLEDB方法导入
            If LCase(Microsoft.VisualBasic.Right(tmpFilePath, 3)) = "xls" Or LCase(Microsoft.VisualBasic.Right(tmpFilePath, 4)) = "xlsx" Then
                Try
                    dt.Rows.Clear()
                    dt.Columns.Clear()
                Catch ex As Exception
                End Try
                SheetName = "Sheet1"
                dt = GetExcelToDataTableBySheet(tmpFilePath, SheetName & "$")
                DataGridView1.DataSource = dt
            End If
            '保护工作簿,设置不能排序
            For i = 0 To DataGridView1.Columns.Count - 1
                DataGridView1.Columns.Item(i).SortMode() = DataGridViewColumnSortMode.NotSortable
            Next
            Form2.TextBox3.Text = Trim(Str(DataGridView1.Rows.Count))
            TextBox1.Text = "1"
            showlistbox1() '列表框中显示导入的信息

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示信息")
        End Try
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' RowIndex is 0-based, so double-clicking the fifth row sets "5". This raises
        ' TextBox1_TextChanged to apply it.
        TextBox1.Text = Trim(Str(e.RowIndex + 1))
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Try
            If CheckBox1.Checked = True Then
                onlyrowset = True
            Else
                onlyrowset = False
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
