Imports System.Reflection
Imports System.Threading

' The launcher works in its working folder and through its forms' default instances, so the
' tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test as the program runs: in a fresh copy of the stand-in game folder laid out by the
''' test command (GARNEZA_GAME), on a thread of its own, whose My.Forms default instances are new.
''' </summary>
Public Module Harness

    Public ReadOnly Property Template As String
        Get
            Return Environment.GetEnvironmentVariable("GARNEZA_GAME")
        End Get
    End Property

    Friend ReadOnly Property Forms As Global.garneza.My.MyProject.MyForms
        Get
            Return Global.garneza.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Lays out a fresh game folder (prepare may change it before the launcher starts), makes it
    ''' the working folder and runs body on an STA thread.
    ''' </summary>
    Public Sub InGame(body As Action, Optional prepare As Action(Of String) = Nothing)
        Dim game As String = Path.Combine(Path.GetTempPath(), "garneza-test-" & Guid.NewGuid().ToString("N"))
        ' cp -a keeps the folder's links (stubs/layout says why it has them).
        Process.Start("cp", "-a """ & Template & """ """ & game & """").WaitForExit()
        If prepare IsNot Nothing Then prepare(game)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                Try
                    Environment.CurrentDirectory = game
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        open.Dispose()
                    Next
                End Try
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        Process.Start("rm", "-rf """ & game & """").WaitForExit()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Shows the main window as the program starts it, which runs its Load.
    ''' </summary>
    Public Function Launch() As Global.garneza.ui_main
        Dim main As Global.garneza.ui_main = Forms.ui_main
        main.Show()
        ' Half a second for the window manager to place the new window.
        Dim settled As Date = Date.Now.AddMilliseconds(500)
        While Date.Now < settled
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return main
    End Function

    ''' <summary>
    ''' Raises a control's event the way Windows Forms does, through its protected On method.
    ''' </summary>
    Public Sub Raise(target As Control, name As String, Optional args As EventArgs = Nothing)
        Dim method As MethodInfo = GetType(Control).GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {If(args, EventArgs.Empty).GetType()}, Nothing)
        If method Is Nothing Then method = target.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic)
        method.Invoke(target, New Object() {If(args, EventArgs.Empty)})
        Application.DoEvents()
    End Sub

    Public Sub Click(target As Control)
        Raise(target, "Click")
    End Sub

    ''' <summary>
    ''' Runs action and answers every message box it opens, returning their texts in order.
    ''' </summary>
    Public Function Messages(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If open.GetType().Name = "MessageBoxForm" AndAlso open.Visible Then
                        texts.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(open)))
                        open.Close()
                    End If
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Stop()
            closer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Pumps messages until condition holds or five seconds pass, for what the window manager
    ''' or a timer does later.
    ''' </summary>
    Public Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(5)
        While Not condition() AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

End Module
