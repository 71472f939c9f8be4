''' <summary>
''' Checks the help window opened by Button8, which shows registration state, the machine code,
''' paged help pictures and QR pictures, and also checks the registration routines behind it.
''' Controls that have no public click method are driven through Fire with the name of their
''' handler. Shared values carry state between the window and checkreg: tmpjqm1 holds the machine
''' code, tmpsyr1 and tmptregcode hold the stored user and code, and checkregday holds a date stamp
''' that checkreg writes.
''' </summary>
Public Class RegistrationTests
    Inherits AppTest

    ''' <summary>帮助 opens the help window; checks run while it is open.</summary>
    Private Sub Help(ByVal check As Action(Of SplashScreen1))
        ' The callback gets the open form as SplashScreen1, so the checks see its controls while
        ' it is shown.
        Answering(Sub() Main.Button8.PerformClick(), Sub(f As Form) check(f))
    End Sub

    <Fact>
    Public Sub HelpShowsUnregisteredAndTheMachineCodeToCopy()
        ' The machine code is only the digits of the machine-id file, because GetNumbers drops
        ' every other character.
        Assert.Equal(GetNumbers(File.ReadAllText("/etc/machine-id")), tmpjqm1)
        Help(Sub(help)
                 Assert.Equal("未注册", help.Label55.Text)
                 ' Clicking Label48 shows GroupBox5, which holds the machine code.
                 Fire(help.Label48, "OnClick", EventArgs.Empty)
                 Assert.True(help.GroupBox5.Visible)
                 Assert.Equal(tmpjqm1, help.TextBox22.Text)
                 ' PictureBox8 copies the code to the clipboard and reports this with exactly one
                 ' message.
                 Dim shown As List(Of String) = Answering(Sub() Fire(help.PictureBox8, "OnClick", EventArgs.Empty))
                 Assert.StartsWith("机器码复制成功！", shown.Single())
                 Assert.Equal(tmpjqm1, Clipboard.GetText())
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsTheVersionCyclesItsPagesAndEnlargesTheQrPictures()
        Help(Sub(help)
                 Assert.Equal("版本号：2.0", help.Label2.Text)
                 For page As Integer = 1 To 7
                     ' The image is cleared before each click so every one of the seven clicks is
                     ' seen to load a picture.
                     help.Panel1.BackgroundImage = Nothing
                     Fire(help.Panel1, "OnClick", EventArgs.Empty)
                     Assert.NotNull(help.Panel1.BackgroundImage)
                 Next
                 Dim left As Integer = help.PictureBox17.Left
                 ' One click enlarges the picture to 250x250 and moves it 300 pixels left, so a
                 ' Left of 900 becomes 600. A second click restores 62x62 at the old place.
                 Fire(help.PictureBox17, "OnClick", EventArgs.Empty)
                 Assert.Equal(New Rectangle(left - 300, help.PictureBox17.Top, 250, 250), help.PictureBox17.Bounds)
                 Fire(help.PictureBox17, "OnClick", EventArgs.Empty)
                 Assert.Equal(New Size(62, 62), help.PictureBox17.Size)
                 Assert.Equal(left, help.PictureBox17.Left)
                 Dim first As Point = help.PictureBox18.Location
                 Fire(help.PictureBox18, "OnClick", EventArgs.Empty)
                 ' PictureBox18 grows to the same top as PictureBox17, so the two enlarged
                 ' pictures line up.
                 Assert.Equal(New Rectangle(first.X - 300, help.PictureBox17.Top, 250, 250), help.PictureBox18.Bounds)
                 Fire(help.PictureBox18, "OnClick", EventArgs.Empty)
                 Assert.Equal(New Rectangle(first, New Size(62, 62)), help.PictureBox18.Bounds)
             End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationRefusesEmptyOrWrongInputAndAFourthTry()
        Dim messages As New List(Of String)
        Help(Sub(help)
                 ' PictureBox7 submits the registration, and every message it shows is collected
                 ' in order.
                 Dim register As Action = Sub() messages.AddRange(Answering(Sub() Fire(help.PictureBox7, "OnClick", EventArgs.Empty)))
                 register()
                 help.TextBox23.Text = "张三"
                 register()
                 help.TextBox21.Text = "12345678"
                 register()
                 ' A fourth submit in a row is refused as too frequent, and the state stays
                 ' unregistered.
                 register()
                 Assert.Equal("未注册", help.Label55.Text)
             End Sub)
        Assert.Equal({"请输入使用人名称", "注册码不能为空，请检查！", "注册信息输入错误，请核对" & vbCrLf & "使用人及注册码信息是否正确。", "注册次数过于频繁，请稍后再试。"}, messages)
    End Sub

    <Fact>
    Public Sub StartReadsTheStoredRegistrationAndChecksIt()
        ' Stores a user and a code under the local machine registry so that a new Form2 reads them
        ' at startup. The Finally removes the key tree even when a check fails.
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\garvanix\all")
        key.SetValue("username", "张三")
        key.SetValue("regcode", "12345678")
        Try
            ' Disposing Main lets the default form instance hand out a new Form2, whose startup
            ' reads the registry.
            Main.Dispose()
            Dim again As Form2 = Global.自动输入系统.My.MyProject.Forms.Form2
            again.Show()
            Assert.Equal("张三", tmpsyr1)
            Assert.Equal("12345678", tmptregcode)
            ' The stored code is checked at startup, leaving checkregday different from the
            ' day-less stamp Year*10000+Month*100.
            Assert.NotEqual(Now.Year * 10000 + Now.Month * 100, checkregday)
            again.Dispose()
        Finally
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("Software\garvanix")
        End Try
    End Sub

    <Fact>
    Public Sub CheckRefusesMissingOrNonNumericInput()
        ' An empty first argument fails before any stamp is written, so checkregday stays 0.
        Assert.False(checkreg("", "张三", "12345678"))
        Assert.Equal(0, checkregday)
        ' A non-numeric first argument fails only after today's stamp, Year*10000+Month*100+Day,
        ' is written.
        Assert.False(checkreg("12a", "张三", "12345678"))
        Assert.Equal(Now.Year * 10000 + Now.Month * 100 + Now.Day, checkregday)
        ' GetNumbers keeps the digits in order, including a leading zero, so "a0b1-2c3" gives
        ' "0123".
        Assert.Equal("0123", GetNumbers("a0b1-2c3"))
    End Sub
End Class
