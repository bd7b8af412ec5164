Imports System.Reflection

''' <summary>
''' Answers the modal windows that the code under test shows. A Windows Forms timer ticks inside
''' their modal loops and hands each newly shown window to Act, which may work its controls; a
''' window still open afterwards is closed. A message box is answered with Answer. Shown lists, in
''' order, each window's name, or a message box's text.
''' </summary>
Friend Class Dialogs

    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly Busy As New List(Of Form)
    Private ReadOnly Act As Action(Of Form)
    Private ReadOnly Answer As DialogResult
    Private Failure As Exception

    Private Sub New(ByVal Act As Action(Of Form), ByVal Answer As DialogResult)
        Me.Act = Act
        Me.Answer = Answer
    End Sub

    Public Shared Function Run(ByVal Code As Action, Optional ByVal Act As Action(Of Form) = Nothing, Optional ByVal Answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim D As New Dialogs(Act, Answer)
        Using T As New Timer With {.Interval = 20}
            AddHandler T.Tick, AddressOf D.Tick
            T.Start()
            Code()
        End Using
        If D.Failure IsNot Nothing Then Throw D.Failure
        Return D.Shown
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim Open As New List(Of Form)
        For Each F As Form In Application.OpenForms
            Open.Add(F)
        Next
        Dim Top As Form = Open.FindLast(Function(F) F.Modal AndAlso F.Visible AndAlso Not Busy.Contains(F))
        If Top Is Nothing Then Return
        Busy.Add(Top)
        Dim Text As FieldInfo = Top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Text IsNot Nothing Then
            Shown.Add(CStr(Text.GetValue(Top)))
            Top.DialogResult = Answer
        Else
            Shown.Add(Top.Name)
            ' Mono's timer does not tick while its Tick runs, so the work is posted to the window's
            ' own loop, where the timer can answer the windows that the work opens.
            Top.BeginInvoke(New MethodInvoker(Sub() Work(Top)))
        End If
    End Sub

    Private Sub Work(ByVal Top As Form)
        Try
            If Act IsNot Nothing Then Act(Top)
        Catch ex As Exception
            If Failure Is Nothing Then Failure = ex
        End Try
        If Top.Visible Then Top.Close()
        Busy.Remove(Top)
    End Sub

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as a click, a load or a
    ''' change of focus does, whether or not the form is on screen.
    ''' </summary>
    Public Shared Sub Fire(ByVal Target As Object, ByVal Method As String, Optional ByVal Args As EventArgs = Nothing)
        Target.GetType().InvokeMember(Method, BindingFlags.InvokeMethod Or BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, Target, {If(Args, EventArgs.Empty)})
    End Sub

End Class
