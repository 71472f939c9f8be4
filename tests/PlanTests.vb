''' <summary>
''' Drives the main window and the plan list window through clicks to check how a plan's steps are
''' saved, listed, reopened and removed in the xmlist and xmmx tables. Each test adds steps through
''' the editor and then saves them with Button3, whose name prompt Answering fills in. The shared
''' faid value and the window title show which plan is open. Tests set faid back to 0 so that the
''' next save makes a new plan instead of writing over the open one.
''' </summary>
Public Class PlanTests
    Inherits AppTest

    ''' <summary>
    ''' Each value goes into TextBox1, and Button1 then appends it as a step, so the list keeps the
    ''' order the values are given in.
    ''' </summary>
    Private Sub AddSteps(ByVal ParamArray xs() As String)
        For Each x As String In xs
            Main.TextBox1.Text = x
            Main.Button1.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub SavedPlanIsListedOpenedAndDeleted()
        AddSteps("11", "22")
        ' Answering the name prompt saves the plan, adds the name to the title and sets faid to
        ' the new plan number, which is the highest one.
        Answering(Sub() Main.Button3.PerformClick(), "计划一")
        Assert.Equal("小蜜精灵（自动填单系统） - 计划一", Main.Text)
        Assert.Equal(getmaxfanganxh(), faid)
        ' Clearing the list and faid here proves that the later values come back from the database
        ' when the plan is opened, not from leftover window state.
        Main.ListView1.Items.Clear()
        faid = 0

        Answering(Sub() Main.Button6.PerformClick(),
                  Sub(f As Form)
                      Dim plans As xmlist = f
                      Assert.Equal("计划一", plans.DataGridView1.Rows(0).Cells(1).Value)
                      ' The third column records the screen size at save time as width*height,
                      ' e.g. 1920*1080.
                      Assert.Equal(Screen.PrimaryScreen.Bounds.Width & "*" & Screen.PrimaryScreen.Bounds.Height, plans.DataGridView1.Rows(0).Cells(2).Value)
                      plans.DataGridView1.Rows(0).Selected = True
                      ' Opening asks for one confirmation and loads only after Yes.
                      Assert.Equal({"请确认是否打开该方案？"}, Answering(Sub() plans.Button1.PerformClick(), DialogResult.Yes))
                  End Sub)
        Assert.Equal(getmaxfanganxh(), faid)
        ' SubItems(1) is the x column, so the reopened steps come back in their saved order.
        Assert.Equal({"11", "22"}, Main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))

        Answering(Sub() Main.Button6.PerformClick(),
                  Sub(f As Form)
                      Dim plans As xmlist = f
                      plans.DataGridView1.Rows(0).Selected = True
                      ' Deleting the open plan also resets faid and the title and removes its rows
                      ' from both tables, as the checks after the window closes show.
                      Answering(Sub() plans.Button2.PerformClick(), DialogResult.Yes)
                      Assert.Equal(0, plans.DataGridView1.Rows.Count)
                      plans.Close()
                  End Sub)
        Assert.Equal(0, faid)
        Assert.Equal("小蜜精灵（自动填单系统）", Main.Text)
        Assert.Equal(0, Rows("select * from xmlist").Rows.Count)
        Assert.Equal(0, Rows("select * from xmmx").Rows.Count)
    End Sub

    <Fact>
    Public Sub SavingAnOpenPlanReplacesItsSteps()
        AddSteps("11", "22")
        Answering(Sub() Main.Button3.PerformClick(), "计划一")
        ' Selecting the second step and clicking Button2 overwrites it with 99 in place.
        Main.ListView1.Items(1).Selected = True
        Main.TextBox1.Text = "99"
        Main.Button2.PerformClick()
        ' With faid still set, Button3 is clicked without answering any prompt and replaces the
        ' stored steps instead of adding a second plan.
        Main.Button3.PerformClick()
        Assert.Equal(1, Rows("select * from xmlist").Rows.Count)
        Dim steps As DataTable = Rows("select * from xmmx order by xh")
        ' Ordered by xh, the x values read back as 11 and then 99, so the edit kept the step's
        ' position.
        Assert.Equal({11L, 99L}, steps.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("x"))))
        Assert.True(steps.Rows.Cast(Of DataRow).All(Function(r) r("xmid") = faid))
    End Sub

    <Fact>
    Public Sub AnEmptyPlanNameSavesNothing()
        AddSteps("11")
        ' An empty name cancels the save: faid stays 0 and no xmlist row is written.
        Answering(Sub() Main.Button3.PerformClick(), "")
        Assert.Equal(0, faid)
        Assert.Equal(0, Rows("select * from xmlist").Rows.Count)
    End Sub

    <Fact>
    Public Sub OpeningOrDeletingWithNoPlanSelectedIsReported()
        Answering(Sub() Main.Button6.PerformClick(),
                  Sub(f As Form)
                      Dim plans As xmlist = f
                      ' With no row selected, each button shows two messages; only their count is
                      ' checked.
                      Assert.Equal(2, Answering(Sub() plans.Button1.PerformClick(), DialogResult.Yes).Count)
                      Assert.Equal(2, Answering(Sub() plans.Button2.PerformClick(), DialogResult.Yes).Count)
                  End Sub)
    End Sub

    <Fact>
    Public Sub NewPlanClearsTheOpenOne()
        AddSteps("11")
        Answering(Sub() Main.Button3.PerformClick(), "计划一")
        Dim plans As New xmlist
        plans.Show()
        ' Button4 of the plan list starts a blank plan: faid is 0, the title is bare and the step
        ' list is empty.
        plans.Button4.PerformClick()
        Assert.Equal(0, faid)
        Assert.Equal("小蜜精灵（自动填单系统）", Main.Text)
        Assert.Equal(0, Main.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub MaxPlanNumberAndDeletingAnotherPlan()
        Assert.Equal(0, getmaxfanganxh())
        AddSteps("11")
        Answering(Sub() Main.Button3.PerformClick(), "计划一")
        Dim first As Integer = faid
        faid = 0
        Answering(Sub() Main.Button3.PerformClick(), "计划二")
        Assert.Equal(first + 1, getmaxfanganxh())
        ' delexitfanganxh removes a plan other than the open one, so the title still names the
        ' second plan and only that plan's single step stays in xmmx.
        delexitfanganxh(first)
        Assert.Equal("小蜜精灵（自动填单系统） - 计划二", Main.Text)
        Assert.Equal(1, Rows("select * from xmmx").Rows.Count)
    End Sub
End Class
