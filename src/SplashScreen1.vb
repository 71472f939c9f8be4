''' <summary>
''' Form that pages through a help slideshow, handles product registration and opens external pages.
''' Each click on Panel1 advances the shared counter i, which picks the next background image and
''' wraps after the sixth. The q flag is set by the close handlers and checked after each DoEvents,
''' so a help step still running stops once the form is closing. On load, the form shows registered
''' or unregistered state by comparing checkregday with a value built from the current year and
''' month. The registration handler sets that same value after it writes the entered details to the
''' registry.
''' </summary>
Public NotInheritable Class SplashScreen1
    ''' <summary>
    ''' Slide counter. It holds 0 to 5 between clicks because Panel1_Click resets it to 0 after
    ''' showing the sixth image.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Original Left of PictureBox17. Zero means it has not been captured yet.
    ''' </summary>
    Dim weixinleft As Integer
    ''' <summary>
    ''' Original Left of PictureBox18, captured together with qqtop on its first click while this
    ''' field is still zero.
    ''' </summary>
    Dim qqleft As Integer
    Dim qqtop As Integer
    ''' <summary>
    ''' Becomes True just before the form closes, so the help loop stops processing after its next
    ''' DoEvents.
    ''' </summary>
    Dim q As Boolean = False
    ''' <summary>
    ''' Registration attempts made in this form instance. A fourth attempt is refused before any
    ''' input is checked.
    ''' </summary>
    Dim zccs As Integer = 0

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        ' Clicks cycle 1→2→…→6, and the sixth resets i to 0, so the seventh click shows slide 1
        ' again.
        i = i + 1

        If i = 1 Then
            Panel1.BackgroundImage = My.Resources._1
            Try
                Dim s As String = StrConv("软件功能：通过模仿鼠标点击和键盘输入实现循环业务自动处理。适用场景:计算机信息系统单证信息批量采集录入、相同业务批量处理等。", vbSimplifiedChinese, 2052)
                ' Lets queued events such as a close click run between steps, which can set q.
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("系统默认热键设置：F5 自动记录鼠标操作步骤，F6 手工获取鼠标位置，F7 添加鼠标操作记录。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("F8 按顺序开始执行鼠标操作记录，F9 停止执行；在一批次鼠标操作记录执行完毕后停止，停止后循环次数置为零，再次执行需要重新设置执行次数。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If

            Catch ex As Exception

            End Try

        End If


        If i = 2 Then
            Panel1.BackgroundImage = My.Resources._2
            Try
                Dim s As String = StrConv("小蜜精灵软件主界面介绍：标题栏后面的是当前打开激活的方案名称。左边是操作布置设置区域。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("可以通过按F6健获取鼠标位置X、Y值，设置执行等待时间、鼠标动作按键、设置该位置对应需要自动输入的数据对应的标题。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("及特殊情况下需要输入回车等键盘按键。按F7键或添加步骤按钮保存操作步骤。右边是已经设置的操作步骤，可双击或右键进行修改。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("左下角数据管理按钮，进入后可导入外部文本文件或EXCEL表格文件数据，以便在上面操作步骤中填入对应的外部数据。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("方案管理功能可保存设置好的操作步骤，以便下次打开使用。点时钟图标可进行定时执行设置", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If

            Catch ex As Exception

            End Try
        End If

        ' The checks are separate Ifs rather than ElseIf. That works because the only reset of i
        ' happens in the last block, so no later block can see the new value.
        If i = 3 Then
            Panel1.BackgroundImage = My.Resources._21
            Try
                Dim s As String = StrConv("移动鼠标光标到目标位置，按F6健获取XY位置数据。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("填入数据下拉框默认为空，必需先在数据管理界面导入数据，方案步骤中涉及数据标题的，也必需先导入对应标题数据。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("循环次数设置为需要执行操作步骤的最大次数，每次执行完一批次步骤该值减一，直到零停止执行。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If

            Catch ex As Exception

            End Try
        End If

        ' Slide 4 only changes the image and has no text steps.
        If i = 4 Then
            Panel1.BackgroundImage = My.Resources._3

        End If

        If i = 5 Then
            Panel1.BackgroundImage = My.Resources._4
            Try
                Dim s As String = StrConv("数据管理针对需要在执行鼠标动作时输入相关文本数据。文本或表格第一行必需是标题行，第二行开始是相关数据。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("方案中需要输入数据的话，必需先在该界面导入数据，否则软件主界面操作步骤设置中的填入数据下拉框不显示相关标题，也无法修改步骤标题。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If
                s = StrConv("自动执行开始行默认为1，每次执行前需要设置开始行号，即输入的数据开始行号。", vbSimplifiedChinese, 2052)
                Application.DoEvents()
                If q = True Then
                    Exit Sub
                End If

            Catch ex As Exception

            End Try

        End If

        If i = 6 Then
            Panel1.BackgroundImage = My.Resources._5
            ' Reset after the image is set, so the next click starts again at slide 1.
            i = 0


        End If



    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Try
            ' Opens the address with the shell's default handler. Any failure is ignored.
            System.Diagnostics.Process.Start("http://www.autoinput.example")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Set before Close so a help sequence still inside Panel1_Click exits at its next q check.
        q = True

        Me.Close()

    End Sub

    Private Sub Label48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label48.Click
        ' With no machine code available, the registration panel is never shown.
        If tmpjqm1 = "" Then
            MsgBox("系统错误，请联系作者...", MsgBoxStyle.Critical, "提示")
            Exit Sub
        End If
        ' Fills the machine code field each time before the panel is toggled, so it always shows
        ' the current tmpjqm1.
        TextBox22.Text = tmpjqm1

        If GroupBox5.Visible Then
            GroupBox5.Visible = False
        Else
            GroupBox5.Visible = True
        End If

    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        Dim actblz1 As Integer = 0
        Try
            actblz1 = 0
            ' safeblz is a counter kept in My.Settings and raised on every attempt. Once it
            ' exceeds 20 (for example, read as 21), attempts return with no message. If the read
            ' throws, the counter is reset to 0 and this attempt ends.
            actblz1 = My.Settings.safeblz
            If actblz1 > 20 Then

                Exit Sub
            Else
                My.Settings.safeblz = actblz1 + 1
            End If

        Catch ex As Exception
            My.Settings.safeblz = 0

            Exit Sub
        End Try
        Try
            zccs = zccs + 1
            If zccs > 3 Then
                MsgBox("注册次数过于频繁，请稍后再试。", MsgBoxStyle.Information, "提示信息")

                Exit Sub
            End If
            ' Both fields are trimmed before checking, so whitespace alone counts as empty.
            If Trim(TextBox23.Text) = "" Then
                MsgBox("请输入使用人名称", MsgBoxStyle.Information, "提示信息")
                TextBox23.Focus()
                Exit Sub
            End If
            If Trim(TextBox21.Text) = "" Then
                MsgBox("注册码不能为空，请检查！", MsgBoxStyle.Information, "提示信息")
                TextBox21.Focus()
                Exit Sub
            End If

            ' The machine code must be at least three characters after trimming.
            If Trim(TextBox22.Text) = "" Or Len(Trim(TextBox22.Text)) < 3 Then
                MsgBox("机器码不能为空，请检查！", MsgBoxStyle.Information, "提示信息")
                Exit Sub
            End If

            If checkreg(Trim(TextBox22.Text), Trim(TextBox23.Text), Trim(TextBox21.Text)) = False Then
                MsgBox("注册信息输入错误，请核对" + vbCrLf + "使用人及注册码信息是否正确。", MsgBoxStyle.Information, "注册提示")

                Exit Sub
            End If
            ' Opened writable under LocalMachine. An exception here or on any later write goes to
            ' the empty Catch, so the success message and UI updates are skipped.
            Dim aOSKey1 As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\garvanix\all", True)
            If aOSKey1 Is Nothing Then

                ' A newly created key also stores cpcode. An existing key keeps its stored cpcode
                ' and only has the name, code and version updated.
                aOSKey1 = My.Computer.Registry.LocalMachine.CreateSubKey("Software\garvanix\all")
                aOSKey1.SetValue("sysname", "小蜜精灵")
                aOSKey1.SetValue("version", xmjlversion)
                aOSKey1.SetValue("cpcode", Trim(TextBox22.Text))
                aOSKey1.SetValue("username", Trim(TextBox23.Text))
                aOSKey1.SetValue("regcode", Trim(TextBox21.Text))

            Else
                aOSKey1.SetValue("sysname", "小蜜精灵")
                aOSKey1.SetValue("version", xmjlversion)
                aOSKey1.SetValue("username", Trim(TextBox23.Text))
                aOSKey1.SetValue("regcode", Trim(TextBox21.Text))

            End If
            My.Computer.Registry.CurrentUser.Close()
            Label56.Visible = True
            Label55.Text = TextBox23.Text
            Label48.Visible = False
            ' Encodes year and month with zeros for the day. For example, month 7 of year Y gives
            ' Y*10000+700. The load check matches this only within the same calendar month.
            checkregday = Now.Year * 10000 + Now.Month * 100
            MsgBox("注册成功，谢谢你的支持！", MsgBoxStyle.Information, "提示信息")


            GroupBox5.Visible = False
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        ' The first click captures the resting position. Later clicks switch between 62×62 at that
        ' position and 250×250 shifted 300 pixels left.
        If weixinleft = 0 Then
            weixinleft = PictureBox17.Left
        End If
        If PictureBox17.Width = 250 Then
            PictureBox17.Width = 62
            PictureBox17.Height = 62
            PictureBox17.Left = weixinleft
        Else
            PictureBox17.Width = 250
            PictureBox17.Height = 250
            PictureBox17.Left = weixinleft - 300
        End If

    End Sub

    Private Sub PictureBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox18.Click
        If qqleft = 0 Then
            qqleft = PictureBox18.Left
            qqtop = PictureBox18.Top
        End If
        If PictureBox18.Width = 250 Then
            PictureBox18.Width = 62
            PictureBox18.Height = 62
            PictureBox18.Left = qqleft
            PictureBox18.Top = qqtop
        Else
            PictureBox18.Width = 250
            PictureBox18.Height = 250
            PictureBox18.Left = qqleft - 300
            ' When enlarged, the box takes PictureBox17's current Top so the two line up.
            PictureBox18.Top = PictureBox17.Top
        End If

    End Sub

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Label2.Text = "版本号：" + xmjlversion

            TextBox22.Text = tmpjqm1

            ' Same year-month encoding as the registration handler. A match shows the stored user
            ' name and hides the register link.
            If checkregday = Now.Year * 10000 + Now.Month * 100 Then

                Label48.Visible = False
                Label55.Text = tmpsyr1
                Label56.Visible = True

            Else

                Label48.Visible = True

                Label55.Text = "未注册"
                Label56.Visible = False
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        Try
            ' Clears the clipboard before setting text. Any clipboard failure is swallowed without
            ' a message.
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(TextBox22.Text)

            MsgBox("机器码复制成功！" + vbCrLf + vbCrLf + "机器码：" + TextBox22.Text + vbCrLf + "请将此机器码提供给作者。", MsgBoxStyle.Information, "提示信息")

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Label55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label55.Click
        Try
            Dim s As String = StrConv("未注册请点击左边蓝色字链接！", vbSimplifiedChinese, 2052)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same shutdown order as PictureBox2_Click: the flag first, then Close.
        q = True

        Me.Close()

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label49.Click
        Try
            ' Opens the page with the default handler. Errors are ignored.
            System.Diagnostics.Process.Start("https://shop.example/item.htm?id=0")
        Catch ex As Exception

        End Try

    End Sub

End Class
