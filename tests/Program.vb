Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its Sub Main does, through My.Application, on one thread that owns every
''' form; each test starts it, acts on that thread through Ui, and closes it on Dispose.
''' </summary>
Public Class Program
    Implements IDisposable

    Private Shared ReadOnly requests As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Shared uiThread As Thread
    Private ReadOnly shown As New ManualResetEventSlim
    Private ReadOnly ended As New ManualResetEventSlim
    Public ReadOnly Form1 As Global.mss1.Form1

    Shared Sub New()
        Dim queue = requests
        uiThread = New Thread(Sub()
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

    Public Function Ui(Of T)(ByVal func As Func(Of T)) As T
        Return CType(Form1.Invoke(func), T)
    End Function

    ''' <summary>Lets the program's message loop run for the given time.</summary>
    Public Sub Wait(ByVal milliseconds As Integer)
        Thread.Sleep(milliseconds)
        Ui(Sub() Application.DoEvents())
    End Sub

    ''' <summary>Waits until a form of the given type is open and returns it.</summary>
    Public Function WaitForForm(Of T As Form)() As T
        For n = 1 To 100
            Dim found = Ui(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible))
            If found IsNot Nothing Then Return found
            Thread.Sleep(100)
        Next
        Throw New TimeoutException(GetType(T).Name & " did not open")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not ended.IsSet Then Form1.BeginInvoke(New Action(AddressOf Form1.Close))
        If Not ended.Wait(20000) Then Throw New TimeoutException("the program did not end")
    End Sub
End Class
