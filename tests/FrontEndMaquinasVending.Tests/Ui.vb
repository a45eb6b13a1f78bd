Imports System.Reflection

' The program keeps one session and one serial port per process, so the tests run one by one.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as a user would: presses their keypads, raises clicks, and answers the modal
''' dialogs that a step opens.
''' </summary>
Public Module Ui
    ''' <summary>
    ''' Where the stand-ins keep their files: the serial log, the served copy of www/, msiexec.log.
    ''' </summary>
    Public ReadOnly Run As String = Environment.GetEnvironmentVariable("STANDINS_RUN")
    Private ReadOnly waiting As New List(Of Timer)

    ''' <summary>
    ''' Presses the digit keys btn00 to btn09 of a keypad form.
    ''' </summary>
    Public Sub Press(form As Form, digits As String)
        For Each digit In digits
            DirectCast(form.Controls.Find("btn0" & digit, True).Single(), Button).PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Raises a protected event method, such as OnClick or OnDoubleClick, on a control.
    ''' </summary>
    Public Sub Raise(control As Control, method As String)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    Public Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' Runs answer on the first visible form of type T (and of typeName, if given) once it opens;
    ''' set before the step that shows it modally.
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(answer As Action(Of T), Optional typeName As String = Nothing)
        Dim timer As New Timer() With {.Interval = 100}
        waiting.Add(timer)
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (typeName Is Nothing OrElse f.GetType().Name = typeName))
                If dialog IsNot Nothing Then
                    timer.Stop()
                    answer(dialog)
                End If
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers the next FormTecladoNumerico: the digits, then OK.
    ''' </summary>
    Public Sub OnKeypad(digits As String)
        OnDialog(Of FormTecladoNumerico)(Sub(keypad)
                                             Press(keypad, digits)
                                             keypad.btnOK.PerformClick()
                                         End Sub)
    End Sub

    ''' <summary>
    ''' Lets timers and pending messages run until the condition holds or the time is up.
    ''' </summary>
    Public Function WaitFor(condition As Func(Of Boolean), milliseconds As Integer) As Boolean
        Dim limit = DateTime.Now.AddMilliseconds(milliseconds)
        While Not condition() AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    Public Function SignIn(code As String, pin As String) As FormMainMenu
        Dim login As New frmLogin()
        login.Show()
        Press(login, code)
        login.btnOK.PerformClick()
        Press(login, pin)
        login.btnOK.PerformClick()
        Return Open(Of FormMainMenu)()
    End Function

    ''' <summary>
    ''' The item cards of the main menu, each found by the name label at index 7.
    ''' </summary>
    Public Function Card(menu As FormMainMenu, name As String) As Panel
        Return menu.tlpStockUser.Controls.Cast(Of Panel)().Single(Function(p) p.Controls(7).Text = name)
    End Function

    Public Function Rows(table As String, condition As String, parameters As Dictionary(Of String, Object)) As DataTable
        Return New SQLBaseRepository().SelectRecords(table, condition, parameters)
    End Function

    ''' <summary>
    ''' Ends the test: dialogs still awaited, the open forms and the session.
    ''' </summary>
    Public Sub CloseAll()
        waiting.ForEach(Sub(timer) timer.Dispose())
        waiting.Clear()
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        GlobalVariables.ClearAllVariables()
    End Sub
End Module

''' <summary>
''' Closes every form after each test of a UI class.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub
End Class
