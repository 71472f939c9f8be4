''' <summary>
''' Checks triggers and the routines that test them. Each trigger is a named screen area with a
''' comparison condition, stored as one text record. AddTrigger fills the editor with a fixed area
''' and numbers and saves with Button9. getcfsjnrbymc returns the stored record, and its second
''' field keeps the last reading used by the change condition.
''' </summary>
Public Class TriggerTests
    Inherits AppTest

    Private Sub AddTrigger(ByVal name As String, ByVal condition As String)
        Main.TextBox5.Text = name
        Main.TextBox6.Text = "(1,2)-(30,40)"
        Main.ComboBox4.Text = condition
        Main.TextBox7.Text = "5"
        Main.TextBox8.Text = "3"
        Main.Button9.PerformClick()
    End Sub

    <Fact>
    Public Sub AddedTriggerIsListedAndCheckedForAStep()
        AddTrigger("t1", "大于（>）")
        Assert.Equal({"t1"}, Main.CheckedListBox1.Items.Cast(Of Object).Select(Function(o) o.ToString))
        ' The record joins the area, the last reading (empty at first), the condition and the two
        ' numbers with a bar.
        Assert.Equal("(1,2)-(30,40)||大于（>）|5|3", getcfsjnrbymc("t1"))
        Main.CheckedListBox1.SetItemChecked(0, True)
        Press(Main, Keys.F7)
        Assert.Equal("t1", Main.ListView1.Items(0).SubItems(7).Text)
    End Sub

    <Fact>
    Public Sub ATriggerNameIsTakenOnce()
        AddTrigger("t1", "改变")
        ' Saving a name that is already taken shows one message and adds nothing.
        Assert.Single(Answering(Sub() AddTrigger("t1", "改变")))
        Assert.Single(Main.CheckedListBox1.Items)
        Assert.Null(getcfsjnrbymc("t2"))
    End Sub

    <Fact>
    Public Sub ConditionsOfferExactlyTheComparisonsThatAreChecked()
        Assert.Equal({"等于（=）", "小于（<）", "小于等于（=<）", "大于（>）", "大于等于（>=）", "不等于（<>）", "改变"}, Main.ComboBox4.Items.Cast(Of Object).Select(Function(o) o.ToString))
    End Sub

    <Fact>
    Public Sub AllNamedTriggersMustPass()
        AddTrigger("t1", "改变")
        ' An empty name list passes, and an unknown name fails.
        Assert.True(checkallcfsj(""))
        Assert.False(checkallcfsj("nosuch"))
        ' With interept_zd set, even a known trigger fails.
        interept_zd = True
        Assert.False(checkallcfsj("t1"))
    End Sub

    <Fact>
    Public Sub AChangedReadingPassesOnceAndIsKept()
        AddTrigger("t1", "改变")
        ' A change condition passes when the reading differs from the stored one and then stores
        ' it, so repeating the same reading fails.
        Assert.True(checkareanr("t1", "abc"))
        Assert.False(checkareanr("t1", "abc"))
        Assert.True(checkareanr("t1", "abd"))
        Assert.Equal("abd", getcfsjnrbymc("t1").Split("|"c)(1))
        Assert.False(checkareanr("nosuch", "abc"))
    End Sub

    <Fact>
    Public Sub SelectingChecksExactlyTheNamedTriggers()
        AddTrigger("t1", "改变")
        AddTrigger("t2", "改变")
        AddTrigger("T3", "改变")
        Main.CheckedListBox1.SetItemChecked(0, True)
        ' Names match case-sensitively, so T3 stays unchecked, and the earlier check on t1 is
        ' cleared.
        selectcfsjlist("t2|t3")
        Assert.Equal({"t2"}, Main.CheckedListBox1.CheckedItems.Cast(Of Object).Select(Function(o) o.ToString))
    End Sub
End Class
