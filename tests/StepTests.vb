''' <summary>
''' Checks the step editor. F6 takes the cursor position, F7 and Button1 append numbered steps, a
''' double click loads a step back into the editor and Button2 writes edits over the selected step.
''' StepText returns one ListView row as its column texts.
''' </summary>
Public Class StepTests
    Inherits AppTest

    Private Function StepText(ByVal index As Integer) As String()
        Return Main.ListView1.Items(index).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
    End Function

    <Fact>
    Public Sub F6AndF7AddNumberedStepsFromTheEditor()
        Cursor.Position = New Point(120, 80)
        ' F6 copies the cursor position into the x and y fields.
        Press(Main, Keys.F6)
        Main.TextBox4.Text = "50"
        Main.ComboBox1.Text = "右键单击"
        Main.ComboBox2.Text = "回车"
        Press(Main, Keys.F7)
        Main.Button1.PerformClick()
        ' The columns are number, x, y, wait, click type, data, key and checked trigger names, and
        ' the numbers count up from 1.
        Assert.Equal({"1", "120", "80", "50", "右键单击", "", "回车", ""}, StepText(0))
        Assert.Equal("2", StepText(1)(0))
    End Sub

    <Fact>
    Public Sub DoubleClickLoadsAStepAndModifyWritesItBack()
        Main.TextBox5.Text = "t1"
        Main.Button9.PerformClick()
        Main.TextBox5.Text = "t2"
        Main.Button9.PerformClick()
        Main.TextBox1.Text = "7"
        ' Checking t2 for the first step stores that name in its last column.
        Main.CheckedListBox1.SetItemChecked(1, True)
        Main.Button1.PerformClick()
        Main.TextBox1.Text = "9"
        Main.CheckedListBox1.SetItemChecked(0, True)
        Main.CheckedListBox1.SetItemChecked(1, False)

        Main.ListView1.Items(0).Selected = True
        ' The double click restores x and the checked triggers, replacing the edits made after the
        ' step was added.
        Fire(Main.ListView1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("7", Main.TextBox1.Text)
        Assert.Equal({"t2"}, Main.CheckedListBox1.CheckedItems.Cast(Of Object).Select(Function(o) o.ToString))

        Main.TextBox2.Text = "33"
        Main.Button2.PerformClick()
        ' Fields that were not edited keep their defaults: wait 1000, left click and no key.
        Assert.Equal({"1", "7", "33", "1000", "左键单击", "", "无", "t2"}, StepText(0))
    End Sub
End Class
