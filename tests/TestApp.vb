' Runs the program's own code on one UI thread, as the program runs it, and answers the message
' boxes it shows (OK), keeping their texts for the tests to read.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestApp
    Private ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private UiThread As Threading.Thread
    Private Started As Boolean
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The folder the tests have the program's save dialogs write to.</summary>
    Public ReadOnly Scratch As String = IO.Path.Combine(IO.Path.GetTempPath(), "prirolix-tests")
    Private Answers As New Dictionary(Of String, Action(Of Object))

    ''' <summary>When a window of that name opens (a modal one included), answer runs on it once.</summary>
    Public Sub OnWindow(ByVal name As String, ByVal answer As Action(Of Object))
        Answers(name) = answer
    End Sub

    ''' <summary>The program's default form instances (MDIMain, frmMain, …).</summary>
    Public Function Forms() As Object
        Return GetType(ModGlobal).Assembly.GetType("Prirolix.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing)
    End Function

    ''' <summary>Runs body on the UI thread and rethrows what it raised.</summary>
    Public Sub Run(ByVal body As Action)
        If UiThread Is Nothing Then
            UiThread = New Threading.Thread(AddressOf Loop_)
            UiThread.SetApartmentState(Threading.ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New Threading.ManualResetEvent(False)
        Work.Add(Sub()
                     Try
                         body()
                         Application.DoEvents()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.WaitOne(180000) Then Throw New TimeoutException("The UI thread did not answer.")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Private Sub Loop_()
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, AddressOf CloseMessageBoxes
        closer.Start()
        For Each item In Work.GetConsumingEnumerable()
            item()
        Next
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Visible AndAlso Answers.ContainsKey(f.Name) Then
                Dim answer As Action(Of Object) = Answers(f.Name)
                Answers.Remove(f.Name)
                answer(f)
            End If
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = DialogResult.OK
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Lets the message loop run for a while, so timers and dialogs get their turn.</summary>
    Public Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Starts the program as a user does (the main window, then the language screen) and picks
    ''' the language; the main menu (frmMain) is then showing. Call inside Run.
    ''' </summary>
    Public Sub StartIn(ByVal language As String)
        If Not Started Then
            ' Windows hands the program the screen DPI through the registry; Mono's starts empty.
            Microsoft.Win32.Registry.LocalMachine.CreateSubKey("software\microsoft\windows NT\CurrentVersion\fontDPI").SetValue("logPixels", 96)
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop\WindowMetrics").SetValue("AppliedDPI", 96)
            ' Mono's file dialogs open in the folder they last used (~/.mono/mwf_config), which may
            ' be gone or hold pipes that a dialog blocks on: they start afresh.
            IO.File.Delete(IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".mono", "mwf_config"))
            IO.Directory.CreateDirectory(Scratch)
            Forms.MDIMain.Show()
            Started = True
        Else
            For Each child As Form In Forms.MDIMain.MdiChildren
                child.Close()
            Next
            formStart = New frmStrt
            Proc_afficheFenêtre(formStart)
        End If
        Pump()
        If language = CstFrancais Then formStart.cmdFrancais.PerformClick() Else formStart.CmdEnglish.PerformClick()
        Pump()
    End Sub

    ''' <summary>
    ''' From the main menu, a name search of name at level, then its lower level with every field
    ''' chosen: step 3 is showing. The level labels are read once step 1 has set them in its language.
    ''' </summary>
    Public Function SearchToStepThree(ByVal level As Func(Of String), ByVal name As String, ByVal lower As Func(Of String)) As frmNameSearch3
        Forms.frmMain.cmdNameSearch.PerformClick()
        Pump()
        formNameSearch1.cmbLevel.SelectedIndex = Func_ChangeOrdreIndex(level()) - 1
        formNameSearch1.txtName.Text = name
        formNameSearch1.cmdSearch.PerformClick()
        Pump()
        formNameSearch1.cmdNext.PerformClick()
        Pump()
        Forms.frmNameSearch2.optLevel.Item(Forms.frmNameSearch2.func_indexOptLevel(lower())).Checked = True
        Forms.frmNameSearch2.cmdNext.PerformClick()
        Pump()
        Forms.frmNameSearch3.cmdSelectAll.PerformClick()
        Return Forms.frmNameSearch3
    End Function
End Module
