Public Class ImportTests
    Inherits AppTest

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
    Public Sub ALineWithMoreFieldsThanTheHeaderIsSkipped()
        Dim file As String = Path.Combine(Path.GetTempPath(), "extra.txt")
        IO.File.WriteAllText(file, "name" & vbTab & "code" & vbCrLf & "a1" & vbTab & "b1" & vbCrLf & "x" & vbTab & "y" & vbTab & "z" & vbCrLf & "a3" & vbTab & "b3" & vbCrLf)
        Assert.StartsWith("Line x", Import(file, Sub(di) Assert.Equal(2, di.DataGridView1.Rows.Count)).Single())
        Assert.Equal("a3", autoexecsend(2, "name"))
    End Sub

    <Fact>
    Public Sub AWorkbookThatCannotBeReadIsReportedAndTheTableKept()
        Dim bad As String = Path.Combine(Path.GetTempPath(), "bad.xlsx")
        File.WriteAllText(bad, "not a workbook")
        Assert.Single(Import(bad, Sub(di) Assert.Single(Answering(Sub() di.Button2.PerformClick(), DialogResult.Yes))))
        Assert.NotNull(dt)
        Assert.ThrowsAny(Of ArgumentException)(Function() dataimport.GetExcelToDataTableBySheet(Data("rows.xlsx"), "Sheet2$"))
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
