Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its Sub Main does, through My.Application, on one thread that owns every
''' form; each test starts it, acts on that thread through Ui, and closes it on Dispose.
''' </summary>
Public Class Program
    Implements IDisposable

    Private Shared ReadOnly requests As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly shown As New ManualResetEventSlim
    Private ReadOnly ended As New ManualResetEventSlim
    Private ReadOnly posted As New List(Of IAsyncResult)
    Public ReadOnly Form1 As Global.mss1.Form1

    Shared Sub New()
        Dim queue = requests
        Dim uiThread = New Thread(Sub()
                                      For Each request In queue.GetConsumingEnumerable()
                                          request()
                                      Next
                                  End Sub)
        uiThread.IsBackground = True
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        ' My.Settings hands its save on exit to the My.Application of the thread that reads it
        ' first, as in the program, where that is the main thread.
        Dim touched As New ManualResetEventSlim
        Dim read As Global.mss1.My.MySettings = Nothing
        requests.Add(Sub()
                         read = Global.mss1.My.MySettings.Default
                         touched.Set()
                     End Sub)
        touched.Wait()
        Settings = read
    End Sub

    Friend Shared Settings As Global.mss1.My.MySettings

    Public Sub New()
        Dim form As Global.mss1.Form1 = Nothing
        requests.Add(Sub()
                         form = Global.mss1.My.MyProject.Forms.Form1
                         AddHandler form.Shown, Sub() shown.Set()
                         Global.mss1.My.MyProject.Application.Run(New String() {})
                         ended.Set()
                     End Sub)
        If Not shown.Wait(20000) Then Throw New TimeoutException("Form1 was not shown")
        Form1 = form
    End Sub

    ''' <summary>Runs the action on the program's thread and waits for it.</summary>
    Public Sub Ui(ByVal action As Action)
        Form1.Invoke(action)
    End Sub

    ''' <summary>Queues the action on the program's thread, for one that opens a modal window.</summary>
    Public Sub Post(ByVal action As Action)
        posted.Add(Form1.BeginInvoke(action))
    End Sub

    Public Function Ui(Of T)(ByVal func As Func(Of T)) As T
        Return CType(Form1.Invoke(func), T)
    End Function

    ''' <summary>Lets the program's message loop run for the given time.</summary>
    Public Sub Wait(ByVal milliseconds As Integer)
        Thread.Sleep(milliseconds)
        Ui(Sub() Application.DoEvents())
    End Sub

    ''' <summary>Waits until a visible form of the given type that fits is open and returns it.</summary>
    Public Function WaitForForm(Of T As Form)(Optional ByVal fits As Func(Of T, Boolean) = Nothing) As T
        For n = 1 To 100
            Dim found = Ui(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (fits Is Nothing OrElse fits(f))))
            If found IsNot Nothing Then Return found
            Thread.Sleep(100)
        Next
        Throw New TimeoutException(GetType(T).Name & " did not open")
    End Function

    ''' <summary>Raises a control's or component's event through its non-public On method, or hands a control a window message through its WndProc, as input to it does.</summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As Object)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Waits for a message box, answers it, and returns its text.</summary>
    Public Function AnswerMessage(ByVal answer As DialogResult) As String
        Dim message = WaitForForm(Of Form)(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None)
        Return Ui(Function()
                      Dim text = CStr(message.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(message))
                      message.DialogResult = answer
                      Return text
                  End Function)
    End Function

    ''' <summary>Answers the open save dialog with a path and the 1-based index of a filter.</summary>
    Public Sub AnswerSaveDialog(ByVal path As String, ByVal filterIndex As Integer)
        Dim dialog = WaitForForm(Of Form)(Function(f) TypeOf f.AcceptButton Is Button AndAlso f.Controls.OfType(Of ComboBox)().Any())
        Ui(Sub()
               Dim combos = dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox))
               combos.First(Function(c) c.Items.Count = 4).SelectedIndex = filterIndex - 1
               combos.First(Function(c) c.Items.Count <> 4).Text = path
               CType(dialog.AcceptButton, Button).PerformClick()
           End Sub)
    End Sub

    ''' <summary>Waits for My.Application.Run to return, and tells whether it did.</summary>
    Public Function WaitForEnd() As Boolean
        Return ended.Wait(20000)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A modal window's loop can run on after the window has closed, and a close of Form1 run
        ' inside it does not end the program; so the close waits until each posted action, and the
        ' modal window it opened, has returned.
        For Each result In posted
            result.AsyncWaitHandle.WaitOne(20000)
        Next
        If Not ended.IsSet Then Post(AddressOf Form1.Close)
        If Not WaitForEnd() Then Throw New TimeoutException("the program did not end")
    End Sub
End Class
