Imports System.Diagnostics
Imports System.IO
Imports System.Reflection

''' <summary>
''' The drive stand-in of stubs/Drive, started on its own data file (stubs/Drive/drive.dat and the
''' lines a test adds) and read line by line.
''' </summary>
Public Class Drive
    Implements IDisposable

    Public Shared ReadOnly Root As String = FindRoot()
    Public Const Port As String = "/dev/ttyUSB0"
    Private ReadOnly Output As New List(Of String)
    Private ReadOnly Process As Process

    Private Shared Function FindRoot() As String
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(Folder, "stubs"))
            Folder = Path.GetDirectoryName(Folder.TrimEnd("/"c))
        Loop
        Return Folder
    End Function

    Public Sub New(ParamArray Settings() As String)
        Dim Data As String = Path.GetTempFileName()
        File.WriteAllLines(Data, File.ReadAllLines(Path.Combine(Root, "stubs/Drive/drive.dat")).Concat(Settings))
        Process = New Process()
        Process.StartInfo = New ProcessStartInfo("mono", Path.Combine(Root, "stubs/Drive/bin/Debug/net48/Drive.exe") & " " & Data & " " & Port) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        AddHandler Process.OutputDataReceived, Sub(s, e)
                                                   If e.Data IsNot Nothing Then SyncLock Output : Output.Add(e.Data) : End SyncLock
                                               End Sub
        Process.Start()
        Process.BeginOutputReadLine()
        Tool.WaitFor(Function() Lines.Any(Function(l) l.StartsWith("drive on")), 10000)
    End Sub

    ''' <summary>What the stand-in printed: "read P.S -> V ...", "write P.S = V w|dw cw XXXX sp N".</summary>
    Public Function Lines() As String()
        SyncLock Output
            Return Output.ToArray()
        End SyncLock
    End Function

    ''' <summary>The values written to parameter.subindex, in order, once all the stand-in printed has come in.</summary>
    Public Function Writes(ByVal Key As String) As String()
        Settle()
        Return Lines().Where(Function(l) l.StartsWith("write " & Key & " = ")).Select(Function(l) l.Split(" "c)(3)).ToArray()
    End Function

    ''' <summary>Forgets what the stand-in printed so far, once all of it has come in.</summary>
    Public Sub Clear()
        Settle()
        SyncLock Output
            Output.Clear()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Waits until no more lines come in: they arrive on another thread, and while this thread
    ''' sleeps without DoEvents no timer of the window sends a telegram.
    ''' </summary>
    Private Sub Settle()
        Dim Count As Integer
        Do
            Count = Lines().Length
            Threading.Thread.Sleep(100)
        Loop Until Count = Lines().Length
    End Sub

    ''' <summary>Stops answering, as a converter that is switched off.</summary>
    Public Sub Silence()
        Process.Start("kill", "-STOP " & Process.Id).WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Process.HasExited Then Return
        Process.Start("kill", "-CONT " & Process.Id).WaitForExit()
        Process.Kill()
        Process.WaitForExit()
    End Sub
End Class

''' <summary>
''' The window as the program creates it, shown, with its controls and handlers reached by name.
''' Message boxes are closed as they come up and their texts kept in Messages.
''' </summary>
Public Class Tool
    Implements IDisposable

    Public ReadOnly Form As New frm_WelletraTool()
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The file a Save or Open dialog is answered with.</summary>
    Public FileName As String
    Private Answered As Form
    ''' <summary>How long a message box stays open before it is answered, as a user reading it does.</summary>
    Public AnswerAfter As Integer = 0
    Private ReadOnly Opened As New Dictionary(Of Form, Stopwatch)
    Private WithEvents Closer As New Timer() With {.Interval = 50}

    Public Sub New()
        Form.Show()
        Closer.Start()
        Application.DoEvents()
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each Box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Box.GetType().Name = "MessageBoxForm" Then
                If Not Opened.ContainsKey(Box) Then Opened(Box) = Stopwatch.StartNew()
                If Opened(Box) Is Nothing OrElse Opened(Box).ElapsedMilliseconds < AnswerAfter Then Continue For
                Opened(Box) = Nothing
                Messages.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                Box.Close()
            ElseIf Box.GetType().Name = "DialogForm" AndAlso Box IsNot Answered Then
                Answered = Box
                Box.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                ' Clicked after this tick, so that the boxes the click brings up are closed too.
                Dim Ok As Button = Box.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" Or b.Text = "Open")
                Box.BeginInvoke(New Action(AddressOf Ok.PerformClick))
            End If
        Next
    End Sub

    Public Shared Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Milliseconds As Integer = 10000)
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Do Until Condition()
            If Watch.ElapsedMilliseconds > Milliseconds Then Assert.Fail("timed out waiting")
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>A control or component of the form by its name.</summary>
    Default Public ReadOnly Property Item(ByVal Name As String) As Object
        Get
            Return GetType(frm_WelletraTool).GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Form)
        End Get
    End Property

    Public Function Field(ByVal Name As String) As Object
        Return GetType(frm_WelletraTool).GetField(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static).GetValue(Form)
    End Function

    Private Shared Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
    End Sub

    Public Sub Click(ByVal Name As String)
        Assert.IsTrue(Me(Name).Enabled, Name & " is disabled")
        Raise(Me(Name), "OnClick", EventArgs.Empty)
    End Sub

    Public Sub Press(ByVal Name As String)
        Raise(Me(Name), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Public Sub Release(ByVal Name As String)
        Raise(Me(Name), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    ''' <summary>Types into a box and leaves it, as the focus moving on does.</summary>
    Public Sub Enter(ByVal Name As String, ByVal Text As String)
        Me(Name).Text = Text
        Raise(Me(Name), "OnLeave", EventArgs.Empty)
        Raise(Me(Name), "OnValidated", EventArgs.Empty)
    End Sub

    ''' <summary>Selects a page of tab_Main, as a user clicks its tab.</summary>
    Public Sub Show(ByVal Page As String)
        CType(Me("tab_Main"), TabControl).SelectedTab = CType(Me(Page), TabPage)
        Application.DoEvents()
    End Sub

    Public Function Box(ByVal Name As String) As CheckBox
        Return CType(Me(Name), CheckBox)
    End Function

    Public Function Pages() As TabControl.TabPageCollection
        Return CType(Me("tab_Main"), TabControl).TabPages
    End Function

    ''' <summary>Picks the stand-in's port on the Connection page and connects, the focus moving as clicks move it.</summary>
    Public Sub Connect()
        Me("ComboBox_Com_Port").Focus()
        CType(Me("ComboBox_Com_Port"), ComboBox).SelectedItem = Drive.Port
        Assert.AreEqual(Drive.Port, Me("ComboBox_Com_Port").Text)
        Me("cbt_Serial_Connect").Focus()
        Click("cbt_Serial_Connect")
    End Sub

    ''' <summary>A window connected to the running stand-in, after its first refresh tick.</summary>
    Public Shared Function Connected() As Tool
        Dim t As New Tool()
        t.Connect()
        t.FirstTick()
        Return t
    End Function

    ''' <summary>Lets the refresh timer run until its first tick has read every page.</summary>
    Public Sub FirstTick()
        WaitFor(Function() Form.All_values_read = 1 AndAlso CType(Me("tim_RefreshValues"), Timer).Enabled)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Stop()
        If CType(Me("sp_ComConnection"), IO.Ports.SerialPort).IsOpen Then CType(Me("sp_ComConnection"), IO.Ports.SerialPort).Close()
        CType(Me("tim_RefreshValues"), Timer).Enabled = False
        Form.Dispose()
    End Sub
End Class
