''' <summary>
''' Checks startup: the database file exists, its tables start empty and a reopened Form2 reads back
''' what was saved. It also checks that the schema routines can run again on an existing database
''' and saving still works.
''' </summary>
Public Class StartTests
    Inherits AppTest

    <Fact>
    Public Sub FirstStartMakesTheDatabaseAndOpensTheMainWindow()
        Assert.True(File.Exists(DbFile))
        Assert.Equal("小蜜精灵（自动填单系统）", Main.Text)
        Assert.Equal(8, Main.ListView1.Columns.Count)
        For Each table As String In {"xmlist", "impdata", "scrnlist"}
            Assert.Equal(0, Rows("select * from " & table).Rows.Count)
        Next
        ' xmmx must have the scrnkey column that the schema update adds.
        Assert.Contains("scrnkey", Rows("select * from xmmx").Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
    End Sub

    <Fact>
    Public Sub ASecondStartKeepsTheRows()
        Main.TextBox5.Text = "t1"
        Main.Button9.PerformClick()
        Main.Dispose()
        ' With Main disposed, the default instance gives a new Form2, which loads the saved
        ' trigger from the database.
        Dim again As Form2 = Global.自动输入系统.My.MyProject.Forms.Form2
        again.Show()
        Application.DoEvents()
        Assert.NotSame(Main, again)
        Assert.Equal({"t1"}, again.CheckedListBox1.Items.Cast(Of Object).Select(Function(o) o.ToString))
        again.Dispose()
    End Sub

    <Fact>
    Public Sub SchemaUpdateCanRunAgain()
        ' Running databasesj and createdb a second time must not fail, and a new trigger still
        ' gets an empty act and scrnid 1.
        databasesj()
        createdb()
        Main.TextBox5.Text = "t1"
        Main.Button9.PerformClick()
        Assert.Equal("", Rows("select act from scrnlist").Rows(0)("act"))
        Assert.Equal(1L, Rows("select scrnid from scrnlist").Rows(0)("scrnid"))
    End Sub
End Class
