Imports System.IO
Imports System.Threading
Imports ST2008_1

''' <summary>
''' Starts the program as it starts itself (its Main, in an application domain of its own, so that it is the
''' entry assembly) and runs each test's steps in that domain, the window's work on the window's thread.
''' Message boxes are answered (Answers, else OK) and their texts kept in Messages; a file dialog gets the
''' next path of Files typed in and its Open/Save button pressed (none left: Cancel); other modal windows
''' are handed to OnDialog.
''' </summary>
Public Module UiHost
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Files As New Queue(Of String)
    Public OnDialog As Action(Of Form)
    Private program As AppDomain

    ''' <summary>
    ''' In the test runner's domain: runs the test again in the program's domain and returns True. There it
    ''' returns False, and the test goes on with its steps. Usage: If Elsewhere(AddressOf MyTest) Then Return
    ''' </summary>
    Public Function Elsewhere(ByVal test As CrossAppDomainDelegate) As Boolean
        If AppDomain.CurrentDomain.FriendlyName = "ST20081" Then
            Messages.Clear()
            Answers.Clear()
            Files.Clear()
            OnDialog = Nothing
            Return False
        End If
        SyncLock GetType(UiHost)
            If program Is Nothing Then StartProgram()
        End SyncLock
        program.DoCallBack(AddressOf New Steps(test).Go)
        Return True
    End Function

    ''' <summary>Elsewhere for a Theory: its case's values travel into the program's domain with the test object.
    ''' Usage: If ElsewhereWith(Me, {a, b}) Then Return</summary>
    Public Function ElsewhereWith(ByVal test As Object, ByVal values As Object(), <Runtime.CompilerServices.CallerMemberName> Optional ByVal name As String = Nothing) As Boolean
        Return Elsewhere(AddressOf New TheoryCase(test, name, values).Go)
    End Function

    Private Sub StartProgram()
        Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        If home.Contains("st20081-tests") AndAlso Directory.Exists(home) Then Directory.Delete(home, True)
        Directory.CreateDirectory(home)
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        Dim setup As New AppDomainSetup With {.ApplicationBase = bin, .ConfigurationFile = Path.Combine(bin, "ST20081.Tests.dll.config")}
        program = AppDomain.CreateDomain("ST20081", Nothing, setup)
        Dim ui As New Thread(Sub() program.ExecuteAssembly(Path.Combine(bin, "ST20081.exe")))
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        program.DoCallBack(AddressOf WaitForWindow)
    End Sub

    Private Sub WaitForWindow()
        Dim limit As Date = Now.AddSeconds(60)
        Do Until MainForm() IsNot Nothing AndAlso MainForm().IsHandleCreated AndAlso MainForm().Visible
            If Now > limit Then Throw New TimeoutException("the main window did not open")
            Thread.Sleep(100)
        Loop
        ' Mono saves registry changes about three seconds after they are made; the first start's keys are
        ' left to reach the disk before a test writes the same keys (else Set Password's test read a stale "0").
        Thread.Sleep(4000)
        Run(Sub()
                Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler t.Tick, AddressOf AnswerDialogs
                t.Start()
            End Sub)
    End Sub

    ''' <summary>Makes a new data file in a folder of its own through File > New, as a user does; returns its path.</summary>
    Public Function NewDataFile() As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "st20081-" & Guid.NewGuid().ToString("N"), "test.std")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Files.Enqueue(file)
        Run(Sub() MainForm().NewToolStripMenuItem.PerformClick())
        Return file
    End Function

    ''' <summary>The program's main window (in the program's domain).</summary>
    Public Function MainForm() As Form1
        Return TryCast(Application.OpenForms("Form1"), Form1)
    End Function

    ''' <summary>Runs the action on the window's thread and waits for it; its exception reaches the caller.</summary>
    Public Sub Run(ByVal action As Action)
        MainForm().Invoke(action)
    End Sub

    Public Function Run(Of T)(ByVal fn As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = fn())
        Return result
    End Function

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        Dim forms As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        ' A file dialog that asks something itself (e.g. whether to overwrite) waits for that answer first.
        Dim asking As Boolean = forms.Any(Function(x) x.GetType().Name = "MessageBoxForm")
        For Each f As Form In forms
            If f.GetType().Name = "MessageBoxForm" Then
                Dim textField = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                SyncLock Messages
                    Messages.Add(CStr(textField.GetValue(f)))
                End SyncLock
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            ElseIf f.GetType().Name = "DialogForm" Then
                If asking Then Continue For
                Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                Dim dialog As Object = f.GetType().GetField("owner", flags).GetValue(f)
                If Files.Count = 0 OrElse Not TypeOf dialog Is FileDialog Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), Control).Text = Files.Dequeue()
                    ' Pressed after this tick, so that what the dialog asks then is answered by the next ticks.
                    f.BeginInvoke(New MethodInvoker(AddressOf CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick))
                End If
            ElseIf f.Modal AndAlso OnDialog IsNot Nothing Then
                OnDialog(f)
            End If
        Next
    End Sub

    <Serializable>
    Private Class TheoryCase
        Private ReadOnly test As Object, name As String, values As Object()
        Public Sub New(ByVal test As Object, ByVal name As String, ByVal values As Object())
            Me.test = test
            Me.name = name
            Me.values = values
        End Sub
        Public Sub Go()
            Try
                test.GetType().GetMethod(name).Invoke(test, values)
            Catch ex As Reflection.TargetInvocationException
                Throw ex.InnerException
            End Try
        End Sub
    End Class

    ''' <summary>Carries a test into the program's domain; what it throws comes back as plain text.</summary>
    <Serializable>
    Private Class Steps
        Private ReadOnly test As CrossAppDomainDelegate
        Public Sub New(ByVal test As CrossAppDomainDelegate)
            Me.test = test
        End Sub
        Public Sub Go()
            Try
                test()
            Catch ex As Exception
                Throw New Exception(ex.ToString())
            End Try
        End Sub
    End Class
End Module
