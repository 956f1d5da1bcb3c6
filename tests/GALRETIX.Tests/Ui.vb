' Drives the client's screens in a test: a fresh remote database per screen, the message pump run until
' the screen's background request is done, and the modal boxes the screens open answered as a user would
' (each message box's text kept, then closed; a dialog of a given type filled in by the test's action).
Imports GALRETIX

' The screens share the client's globals (sysParams, G_Main): one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly mDialogs As New Dictionary(Of Type, Action(Of Form))

    Private ReadOnly mQueue As New Concurrent.BlockingCollection(Of Action)
    Private mThread As Threading.Thread

    ''' <summary>Runs a test's steps on the one UI thread of the tests (where background requests report
    ''' back through its message loop), as an admin logged in to a new database of the fixture's service.</summary>
    Public Sub Run(ByVal fx As ServiceFixture, ByVal steps As Action)
        If mThread Is Nothing Then
            mThread = New Threading.Thread(AddressOf Loop1) With {.IsBackground = True}
            mThread.SetApartmentState(Threading.ApartmentState.STA)
            mThread.Start()
        End If
        Dim err As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim
        mQueue.Add(Sub()
                       Try
                           Array.Copy(fx.SysParams, modBas.sysParams, 10)
                           GALRETIX.Settings.Default.WebService = fx.Host.Url
                           modBas.G_WS = Nothing
                           Messages.Clear()
                           mDialogs.Clear()
                           steps()
                       Catch ex As Exception
                           err = ex
                       End Try
                       done.Set()
                   End Sub)
        done.Wait()
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Private Sub Loop1()
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, AddressOf Answer
        tm.Start()
        Do
            Dim act As Action = Nothing
            If mQueue.TryTake(act, 20) Then act() Else Application.DoEvents()
        Loop
    End Sub

    ''' <summary>When a form of type T opens modally, act on it (fill it in and press its button).</summary>
    Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        mDialogs(GetType(T)) = Sub(f) act(CType(f, T))
    End Sub

    ''' <summary>Runs the message loop until done() holds (or 30 s pass); returns done().</summary>
    Public Function PumpUntil(ByVal done As Func(Of Boolean)) As Boolean
        Dim until As DateTime = Now.AddSeconds(30)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    ''' <summary>A click on a bar/ribbon item, as its button on the bar gives it.</summary>
    Public Sub Click(ByVal item As DevExpress.XtraBars.BarItem)
        GetType(DevExpress.XtraBars.BarItem).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(item, New Object() {Nothing})
    End Sub

    Public Function Rows(ByVal sql As String) As DataRowCollection
        Return AppDB.getDataSet(modBas.sysParams, sql).Tables(0).Rows
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" Then
                Messages.Add(String.Join(" ", f.GetType.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
                    .Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f)))))
                f.Close()
            ElseIf f.Visible AndAlso mDialogs.ContainsKey(f.GetType) Then
                Dim act As Action(Of Form) = mDialogs(f.GetType)
                mDialogs.Remove(f.GetType)
                f.BeginInvoke(act, f)
            End If
        Next
    End Sub
End Module
