Imports System.Reflection
Imports System.Threading

''' <summary>
''' One UI thread with its own message loop for every test: forms are created, clicked and read there.
''' Message boxes shown on it are answered by the test (Yes unless told otherwise) and their texts kept.
''' </summary>
Public NotInheritable Class Ui

    ''' <summary>
    ''' Hidden control owned by the UI thread; Run marshals calls through its handle.
    ''' </summary>
    Private Shared m_ctlHost As Control
    Private Shared ReadOnly m_objLock As New Object

    ''' <summary>表示されたメッセージボックスの本文</summary>
    Public Shared ReadOnly Messages As New List(Of String)
    ''' <summary>次に問われる質問への答え(空ならYes)</summary>
    Public Shared ReadOnly Answers As New Queue(Of DialogResult)

    ''' <summary>
    ''' Returns at once while the host still has a live handle, otherwise starts a new UI thread.
    ''' </summary>
    Private Shared Sub EnsureThread()
        SyncLock m_objLock
            If m_ctlHost IsNot Nothing AndAlso m_ctlHost.IsHandleCreated AndAlso Not m_ctlHost.IsDisposed Then Return
            Dim objReady As New ManualResetEvent(False)
            Dim objThread As New Thread(
                Sub()
                    SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
                    m_ctlHost = New Control
                    m_ctlHost.CreateControl()
                    ' Reading Handle forces the window to exist, which Invoke from other threads
                    ' needs.
                    Dim h = m_ctlHost.Handle
                    ' Ticks every 100 ms on this thread, also inside a modal box's own loop, so
                    ' boxes are answered within about a tenth of a second.
                    Dim objTimer As New System.Windows.Forms.Timer With {.Interval = 100}
                    AddHandler objTimer.Tick, AddressOf AnswerMessageBoxes
                    objTimer.Start()
                    objReady.Set()
                    Application.Run()
                    m_ctlHost = Nothing
                End Sub)
            ' WinForms and modal dialogs need STA; as a background thread it lets the process exit
            ' while the loop still runs.
            objThread.SetApartmentState(ApartmentState.STA)
            objThread.IsBackground = True
            objThread.Start()
            objReady.WaitOne()
        End SyncLock
    End Sub

    ''' <summary>テスト中に開いたフォーム(最後に破棄する)</summary>
    Private Shared ReadOnly m_lstSeenForms As New HashSet(Of Form)

    Private Shared Sub NoteOpenForms()
        ' A snapshot is taken because closing forms changes OpenForms; the set keeps forms even
        ' after they close and leave it.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            m_lstSeenForms.Add(frm)
        Next
    End Sub

    ''' <summary>開いたフォームを全て破棄する(Monoのフォームのファイナライザは終了時に失敗するため)</summary>
    Public Shared Sub DisposeSeenForms()
        Run(Sub()
                NoteOpenForms()
                ' Message boxes are skipped, and a failing Dispose is swallowed so the remaining
                ' forms are still disposed.
                For Each frm In m_lstSeenForms.Where(Function(f) Not f.IsDisposed AndAlso f.GetType().Name <> "MessageBoxForm").ToList()
                    Try
                        frm.Dispose()
                    Catch ex As Exception
                    End Try
                Next
            End Sub)
    End Sub

    Private Shared Sub AnswerMessageBoxes(sender As Object, e As EventArgs)
        NoteOpenForms()
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frm.GetType().Name = "MessageBoxForm" AndAlso frm.Visible Then
                ' The box text comes from the private field msgbox_text of the type found by its
                ' name.
                Dim fld = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim strText As String = CStr(fld.GetValue(frm))
                SyncLock Messages
                    Messages.Add(strText)
                End SyncLock
                ' More than one button means a question: it gets the next queued answer, or Yes if
                ' the queue is empty, and a one-button box gets OK. Setting DialogResult closes
                ' the box, which is why the loop walks a snapshot.
                Dim hasYes = frm.Controls.OfType(Of Button).Count > 1
                frm.DialogResult = If(hasYes, If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes), DialogResult.OK)
            End If
        Next
    End Sub

    ''' <summary>UIスレッドで実行する(その間に出たメッセージボックスには自動で答える)</summary>
    Public Shared Sub Run(action As Action)
        EnsureThread()
        ' Invoke blocks until the action returns, so an action that opens a modal dialog holds the
        ' caller until it closes, and the action's exceptions reach the caller.
        m_ctlHost.Invoke(Sub()
                             action()
                             NoteOpenForms()
                         End Sub)
    End Sub

    Public Shared Function Run(Of T)(func As Func(Of T)) As T
        EnsureThread()
        Return CType(m_ctlHost.Invoke(Function()
                                          Dim ret = func()
                                          NoteOpenForms()
                                          Return ret
                                      End Function), T)
    End Function

    ''' <summary>UIスレッドで条件が成り立つまで待つ</summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean), Optional nTimeoutMs As Integer = 20000) As Boolean
        Dim sw = Stopwatch.StartNew()
        ' The condition runs on the UI thread and the sleep on the caller's; the defaults give
        ' about 200 polls, and a timeout returns False rather than throwing.
        While sw.ElapsedMilliseconds < nTimeoutMs
            If Run(condition) Then Return True
            Thread.Sleep(100)
        End While
        Return False
    End Function

    ''' <summary>メッセージを消して返す</summary>
    Public Shared Function TakeMessages() As List(Of String)
        ' Copy and clear share the lock the timer uses to add, so no text is lost between them.
        SyncLock Messages
            Dim lst = Messages.ToList()
            Messages.Clear()
            Return lst
        End SyncLock
    End Function

    ''' <summary>非公開のメソッド(イベントハンドラなど)を呼ぶ</summary>
    Public Shared Function Invoke(target As Object, strMethod As String, ParamArray args() As Object) As Object
        ' Runs on the calling thread, so tests wrap it in Run.
        Return target.GetType().InvokeMember(strMethod, BindingFlags.InvokeMethod Or BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, target, args)
    End Function

    ''' <summary>非公開のフィールドを読む</summary>
    Public Shared Function Field(target As Object, strName As String) As Object
        Dim t = target.GetType()
        While t IsNot Nothing
            ' DeclaredOnly plus the BaseType walk reaches private members of base classes; at each
            ' level a field wins over a property of the same name.
            Dim f = t.GetField(strName, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(target)
            Dim p = t.GetProperty(strName, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(target)
            t = t.BaseType
        End While
        Throw New MissingMemberException(target.GetType().Name, strName)
    End Function

    ''' <summary>開いているフォーム(型名で)</summary>
    Public Shared Function OpenForm(strTypeName As String) As Form
        ' Picks the latest match in OpenForms order, or Nothing if none is open.
        Return Run(Function() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.GetType().Name = strTypeName AndAlso Not f.IsDisposed))
    End Function

End Class

''' <summary>
''' The UI tests share the UI thread and the stand-in. After the last of them, forms that were closed but never
''' disposed are finalized while their fonts and owners still live (Mono's Form finalizer touches the owner's
''' layout, and at process exit that fails once the fonts are finalized first).
''' </summary>
<CollectionDefinition("UI")>
Public Class UiCollection
    Implements ICollectionFixture(Of UiCleanup)
End Class

''' <summary>
''' Disposed once, after the last test in the UI collection.
''' </summary>
Public Class UiCleanup
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.DisposeSeenForms()
        ' The second pass reclaims objects freed by the finalizers that just ran.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.Collect()
    End Sub

End Class
