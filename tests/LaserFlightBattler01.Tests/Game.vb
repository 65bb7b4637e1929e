' Tests run one at a time: WinForms under Mono is single-threaded.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real Form1 as the program does: the form is shown, which runs Form1_Load, then
''' Timer1_Tick, key, mouse and menu handlers are called one by one. Timer1 is stopped after
''' loading so that the test alone ticks. Private members are reached with reflection.
''' </summary>
Friend NotInheritable Class Game
    Implements IDisposable

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
    Public ReadOnly Form As Form1

    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Form = New Form1()
        Form.Show()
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

    ''' <summary>
    ''' Places enemy slot n by the stage's own spawn routine at (x, 300) and a flying shot 40 px to
    ''' its left, so that the next tick's shot pass meets it.
    ''' </summary>
    Public Sub ShotMeetsEnemy(n As Integer, x As Integer)
        [Call]("PutTeki1_1p", n, x, 300, 6, 6)
        Me("ch_Jiki1_1_Shot1_1_Active")(0) = 1
        Me("ch_Jiki1_1_Shot1_1_Px")(0) = x - 40
        Me("ch_Jiki1_1_Shot1_1_Py")(0) = 300
    End Sub

    ''' <summary>The ARGB pixels that the named drawing routine paints on an empty canvas.</summary>
    Public Function Paint(name As String) As Integer()
        Using canvas As New Bitmap(1280, 720)
            [Call](name, canvas)
            Dim data = canvas.LockBits(New Rectangle(0, 0, 1280, 720), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
            Dim pixels(1280 * 720 - 1) As Integer
            Runtime.InteropServices.Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
            canvas.UnlockBits(data)
            Return pixels
        End Using
    End Function

    ''' <summary>Whether the named drawing routine paints anything on an empty canvas.</summary>
    Public Function Draws(name As String) As Boolean
        Return Paint(name).Any(Function(p) p <> 0)
    End Function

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
        My.Computer.Audio.Stop()
        Form.Dispose()
    End Sub
End Class
