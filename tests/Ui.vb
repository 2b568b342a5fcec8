Imports System.Collections.Concurrent
Imports System.Linq
Imports System.Reflection
Imports System.Threading

' Test helper: runs every UI step on one STA thread, as Windows Forms needs, and answers the
' modal windows that a step opens.
Public Module Ui

    Private ReadOnly Jobs As New BlockingCollection(Of Action)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New Dictionary(Of Form, Integer)
    Private UiThread As Thread
    Private Ticker As System.Windows.Forms.Timer
    Private DialogError As Exception

    Private Sub Start()
        If UiThread IsNot Nothing Then Return
        UiThread = New Thread(Sub()
                                  Ticker = New System.Windows.Forms.Timer With {.Interval = 100}
                                  AddHandler Ticker.Tick, AddressOf Tick
                                  For Each job As Action In Jobs.GetConsumingEnumerable()
                                      job()
                                  Next
                              End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
    End Sub

    ''' <summary>Runs a on the UI thread and waits for it; its exception is thrown here.</summary>
    Public Sub Run(ByVal a As Action)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        SyncLock Jobs
            Start()
        End SyncLock
        Jobs.Add(Sub()
                     Try
                         DialogError = Nothing
                         Ticker.Start()
                         a()
                         Application.DoEvents()
                         err = DialogError
                     Catch ex As Exception
                         err = If(DialogError, ex)
                     Finally
                         ' A step that failed leaves no window behind for the next one.
                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                             f.Dispose()
                         Next
                         Answers.Clear()
                         Ticker.Stop()
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(120000) Then Throw New TimeoutException("UI step did not end")
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>The next modal window that opens gets act (called on the UI thread).</summary>
    Public Sub OnDialog(ByVal act As Action(Of Form))
        Answers.Enqueue(act)
    End Sub

    ' A modal window that no answer awaits, or an answer that fails, ends the step with an error
    ' instead of leaving the window open.
    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            ' A dialog's window may be shown again (PrintDialog keeps its own).
            For Each x As Form In Answered.Keys.Where(Function(k) Not open.Contains(k)).ToList()
                Answered.Remove(x)
            Next
            For Each f As Form In open.Where(Function(x) Answered.ContainsKey(x)).ToList()
                Answered(f) += 1
                If Answered(f) = 100 Then
                    If DialogError Is Nothing Then DialogError = New TimeoutException("window left open: " & f.Text)
                    f.Close()
                End If
            Next
            Dim w As Form = open.FirstOrDefault(Function(x) Not Answered.ContainsKey(x))
            If w Is Nothing Then Return
            Answered.Add(w, 0)
            Dim act As Action(Of Form) = Sub(x) Throw New InvalidOperationException("unexpected window: " & x.Text & " " & MessageText(x))
            If Answers.Count > 0 Then act = Answers.Dequeue()
            ' Posted, so that the tick returns and can answer a window that act opens in turn.
            w.BeginInvoke(New Action(Sub()
                                         Try
                                             act(w)
                                         Catch ex As Exception
                                             If DialogError Is Nothing Then DialogError = ex
                                             For Each m As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                                 m.Close()
                                             Next
                                         End Try
                                     End Sub))
        Catch ex As Exception
            If DialogError Is Nothing Then DialogError = ex
        End Try
    End Sub

    ''' <summary>Clicks the button of a dialog or message box whose text starts with one of the words.</summary>
    Public Sub Press(ByVal f As Form, ByVal ParamArray words() As String)
        For Each c As Control In AllControls(f)
            If TypeOf c Is Button Then
                For Each w As String In words
                    If c.Text.Replace("&", "").StartsWith(w) Then CType(c, Button).PerformClick() : Return
                Next
            End If
        Next
        Throw New InvalidOperationException("no button " & String.Join("/", words) & " on " & f.Text)
    End Sub

    Public Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d As Control In AllControls(c)
                Yield d
            Next
        Next
    End Function

    ''' <summary>The message of the open message box (its labels' text).</summary>
    Public Function MessageText(ByVal f As Form) As String
        Dim s As String = ""
        For Each fi As FieldInfo In f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            If fi.FieldType Is GetType(String) Then s &= CStr(fi.GetValue(f)) & vbLf
        Next
        Return s
    End Function

    ''' <summary>What a window manager does when a window is shown: Xvfb has none.</summary>
    Public Sub Activate(ByVal f As Form)
        GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {EventArgs.Empty})
    End Sub

    Public Sub ClickLink(ByVal l As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(l, New Object() {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ''' <summary>A private field or function of the main form, read as the program holds it.</summary>
    Public Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

End Module
