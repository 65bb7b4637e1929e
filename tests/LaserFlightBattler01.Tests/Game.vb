Imports System.Reflection

' Tests run one at a time: WinForms under Mono is single-threaded.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real Form1 as the program does: Form1_Load once, then Timer1_Tick, key, mouse and
''' menu handlers called one by one. Timer1 is stopped after loading so that the test alone ticks.
''' Private members are reached with reflection.
''' </summary>
Friend NotInheritable Class Game
    Implements IDisposable

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
    Public ReadOnly Form As Form1

    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Form = New Form1()
        Handler("Form1_Load", EventArgs.Empty)
        Timer.Enabled = False
    End Sub

    Default Public Property Item(name As String) As Object
        Get
            Dim f = GetType(Form1).GetField(name, Flags)
            If f IsNot Nothing Then Return f.GetValue(Form)
            Return GetType(Form1).GetProperty(name, Flags).GetValue(Form)
        End Get
        Set(value As Object)
            GetType(Form1).GetField(name, Flags).SetValue(Form, value)
        End Set
    End Property

    Public ReadOnly Property Timer As Timer
        Get
            Return CType(Item("Timer1"), Timer)
        End Get
    End Property

    Public Function [Call](name As String, ParamArray args As Object()) As Object
        Return GetType(Form1).GetMethod(name, Flags).Invoke(Form, args)
    End Function

    Public Sub Handler(name As String, e As EventArgs)
        [Call](name, Form, e)
    End Sub

    Public Sub Tick(Optional count As Integer = 1)
        For i = 1 To count
            Handler("Timer1_Tick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>
    ''' Jumps to the last title frame, where the loop itself switches to stage 1, and ticks on to
    ''' the stage's first flying frame, 201.
    ''' </summary>
    Public Sub StartStage()
        Me("m_GameTime") = -802
        Tick(3)
    End Sub

    Public Sub KeyDown(key As Keys)
        Handler("Form1_KeyDown", New KeyEventArgs(key))
    End Sub

    Public Sub KeyUp(key As Keys)
        Handler("Form1_KeyUp", New KeyEventArgs(key))
    End Sub

    Public Function Menu(name As String) As ToolStripMenuItem
        Dim menuItem = CType(Item(name), ToolStripMenuItem)
        menuItem.PerformClick()
        Return menuItem
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Enabled = False
        My.Computer.Audio.Stop()
        Form.Dispose()
    End Sub
End Class
