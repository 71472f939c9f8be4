''' <summary>
''' Runs saved steps against a separate window. The tests check that each imported data row is typed
''' into the focused field, that the cursor ends on the last step's point and that the countdown in
''' TextBox3 reaches 0. The constructor imports the text file before each test, and the data columns
''' named by the steps are read from it row by row.
''' </summary>
Public Class RunTests
    Inherits AppTest

    Private ReadOnly target As New Form
    Private ReadOnly field As New TextBox With {.Multiline = True, .AcceptsReturn = True, .Dock = DockStyle.Fill}

    Public Sub New()
        ' The import callback does nothing, so the rows load without further checks.
        Import(TextFile(), Sub(di) Return)
    End Sub

    Private Sub AddStep(ByVal x As Integer, ByVal y As Integer, ByVal wait As String, ByVal data As String, ByVal key As String)
        Main.TextBox1.Text = x
        Main.TextBox2.Text = y
        Main.TextBox4.Text = wait
        Main.ComboBox3.Text = data
        Main.ComboBox2.Text = key
        Main.Button1.PerformClick()
    End Sub

    ''' <summary>The field of another window that has the focus while the steps run.</summary>
    Private Sub FocusTarget()
        target.Controls.Add(field)
        target.Show()
        target.Activate()
        field.Focus()
        ' DoEvents lets activation and focus settle before the run sends keys.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub RunTypesEachRowIntoTheFocusedFieldAndCountsDown()
        AddStep(10, 20, "0", "name", "无")
        AddStep(30, 40, "50", "code", "回车")
        FocusTarget()
        Main.Button4.PerformClick()
        Application.DoEvents()
        ' Each row types its name value, then its code value followed by Enter, giving one line
        ' per row plus an empty last line.
        Assert.Equal({"a1b1", "a2b2", "a3b3", ""}, field.Lines)
        Assert.Equal("0", Main.TextBox3.Text)
        Assert.Equal(New Point(30, 40), Cursor.Position)
        target.Dispose()
    End Sub

    <Fact>
    Public Sub F9StopsTheRunAfterTheBatchInHand()
        AddStep(10, 20, "300", "name", "无")
        FocusTarget()
        ' The timer presses F9 100 ms after F8 starts the run, while the step waits 300 ms, so
        ' only the first row is typed.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Press(Main, Keys.F9)
                               End Sub
        timer.Start()
        Press(Main, Keys.F8)
        Application.DoEvents()
        Assert.Equal("a1", field.Text)
        Assert.Equal("0", Main.TextBox3.Text)
        target.Dispose()
    End Sub
End Class
