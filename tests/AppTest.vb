Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts the program's main window, Form2 (the default instance), on a new
''' systemdata.mdb, as a first start does.
''' </summary>
Public MustInherit Class AppTest
    Implements IDisposable

    Protected ReadOnly Main As Form2

    Protected Sub New()
        File.Delete(DbFile)
        faid = 0
        famc = ""
        curinputdata = 1
        onlyrowset = False
        interept_zd = False
        checkregday = 0
        ds = New DataSet
        dt = Nothing
        Main = Global.自动输入系统.My.MyProject.Forms.Form2
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        Application.DoEvents()
    End Sub

    Public Shared ReadOnly Property DbFile As String = Path.Combine(Application.StartupPath, "systemdata.mdb")

    Public Shared ReadOnly Property Data(ByVal name As String) As String
        Get
            Return Path.Combine(Application.StartupPath, "data", name)
        End Get
    End Property

    ''' <summary>Raises a control's event as a user's click or key does.</summary>
    Public Shared Sub Fire(ByVal target As Control, ByVal onEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
        Application.DoEvents()
    End Sub

    ''' <summary>A key pressed while the form has focus (KeyPreview hands it to the form first).</summary>
    Public Shared Sub Press(ByVal form As Form, ByVal key As Keys)
        Fire(form, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ''' <summary>
    ''' 数据管理 → 导入数据, the file chosen in the open-file box; checks run while it is open.
    ''' Returns the texts of the message boxes that the import showed.
    ''' </summary>
    Protected Function Import(ByVal file As String, ByVal check As Action(Of dataimport)) As List(Of String)
        Dim texts As List(Of String) = Nothing
        Answering(Sub() Main.Button7.PerformClick(),
                  Sub(f As Form)
                      Dim di As dataimport = f
                      texts = Answering(Sub() di.Button1.PerformClick(), file)
                      check(di)
                  End Sub)
        Return texts
    End Function

    Public Shared Function TextFile() As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "rows.txt")
        IO.File.WriteAllText(file, "name" & vbTab & "code" & vbCrLf & "a1" & vbTab & "b1" & vbCrLf & "a2" & vbTab & "b2" & vbCrLf & "a3" & vbTab & "b3" & vbCrLf)
        Return file
    End Function

    Public Shared Function Rows(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & DbFile)
            Call New Mono.Data.Sqlite.SqliteDataAdapter(sql, conn).Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Runs action while a timer answers, in turn, each window that it opens: a DialogResult closes
    ''' a message box with that button, a String is typed into an input or file box and confirmed,
    ''' a Sub(f As Form) does what a user does there. Returns the message boxes' texts.
    ''' </summary>
    Public Shared Function Answering(ByVal action As Action, ByVal ParamArray answers() As Object) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim waiting As New Queue(Of Object)(answers)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If seen.Contains(f) OrElse Not f.Visible Then Continue For
                    seen.Add(f)
                    Dim answer As Object = If(waiting.Count > 0, waiting.Dequeue(), DialogResult.OK)
                    If f.GetType().Name = "MessageBoxForm" Then
                        texts.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                        f.DialogResult = answer
                    ElseIf TypeOf answer Is String Then
                        Dim all As List(Of Control) = AllControls(f)
                        all.First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)).Text = answer
                        all.OfType(Of Button).First(Function(b) b.Text = "OK" OrElse b.Text = "Open").PerformClick()
                    Else
                        CType(answer, [Delegate]).DynamicInvoke(f)
                        f.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    Private Shared Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each c As Control In parent.Controls
            all.Add(c)
            all.AddRange(AllControls(c))
        Next
        Return all
    End Function

End Class
