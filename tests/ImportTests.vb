Public Class ImportTests
    Inherits AppTest

    ''' <summary>数据管理 → 导入数据, the file chosen in the open-file box; checks run while it is open.</summary>
    Private Sub Import(ByVal file As String, ByVal check As Action(Of dataimport))
        Answering(Sub() Main.Button7.PerformClick(),
                  Sub(f As Form)
                      Dim di As dataimport = f
                      Answering(Sub() di.Button1.PerformClick(), file)
                      check(di)
                  End Sub)
    End Sub

    Public Shared Function TextFile() As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "rows.txt")
        IO.File.WriteAllText(file, "name" & vbTab & "code" & vbCrLf & "a1" & vbTab & "b1" & vbCrLf & "a2" & vbTab & "b2" & vbCrLf & "a3" & vbTab & "b3" & vbCrLf)
        Return file
    End Function

    <Fact>
    Public Sub TextFileImportsAndItsColumnsAreOffered()
        Import(TextFile(), Sub(di) Assert.Equal(3, di.DataGridView1.Rows.Count))
        Assert.Equal({"无", "name", "code"}, Main.ComboBox3.Items.Cast(Of Object).Select(Function(o) o.ToString))
        Assert.Equal("3", Main.TextBox3.Text)
        Assert.Equal("b2", autoexecsend(2, "code"))
    End Sub

    <Fact>
    Public Sub ExcelFileImportsAndItsColumnsAreOffered()
        Import(Data("rows.xlsx"), Sub(di) Assert.Equal(3, di.DataGridView1.Rows.Count))
        Assert.Equal({"无", "name", "code"}, Main.ComboBox3.Items.Cast(Of Object).Select(Function(o) o.ToString))
        Assert.Equal("3", Main.TextBox3.Text)
        Assert.Equal("a3", autoexecsend(3, "name"))
    End Sub

    <Fact>
    Public Sub AMissingSheetReadsNothing()
        Assert.Null(dataimport.GetExcelToDataTableBySheet(Data("rows.xlsx"), "Sheet2$"))
    End Sub

    <Fact>
    Public Sub StartRowMustLieWithinTheData()
        Import(TextFile(),
               Sub(di)
                   Assert.Equal({"开始数据行不能大于导入的数据总数！"}, Answering(Sub() di.TextBox1.Text = "4"))
                   di.TextBox1.Text = "2"
                   Assert.Equal(2, curinputdata)
                   Assert.Equal("2", Main.TextBox3.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CellsAreReadByRowOrFromTheLockedRow()
        Import(TextFile(), Sub(di) di.CheckBox1.Checked = True)
        curinputdata = 2
        Assert.Equal("a2", autoexecsend(3, "name"))
        onlyrowset = False
        Assert.Equal("a3", autoexecsend(3, "name"))
        Assert.Equal("", autoexecsend(4, "name"))
        Assert.Equal("", autoexecsend(1, "nosuch"))
    End Sub
End Class
