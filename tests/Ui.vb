' Test helper: starts the program's form on a clean profile folder, and answers its dialogs
' (message boxes, input boxes, the folder browser) as a user would.
Imports System.Reflection

<Assembly: NonParallelizable>
<Assembly: Apartment(Threading.ApartmentState.STA)>

Public Module Ui
    Public ReadOnly Profile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "ePlay") & "/"
    Public ReadOnly FtpRoot As String = If(Environment.GetEnvironmentVariable("EPLAY_FTP"), "/tmp/eplay-ftp") & "/"
    Public ReadOnly MailDir As String = If(Environment.GetEnvironmentVariable("EPLAY_MAIL"), "/tmp/eplay-mail") & "/"
    ''' <summary>What the next dialogs are answered: a button's text, or the text typed.</summary>
    Public Answers As New Queue(Of String)
    ''' <summary>The text of each message box shown.</summary>
    Public Said As New List(Of String)
    ''' <summary>What the user does next while the program waits (on a panel, say): each step runs once its condition holds.</summary>
    Public Steps As New Queue(Of KeyValuePair(Of Func(Of Boolean), Action))
    Private WithEvents Answerer As Timer

    Public Sub WhenThen(ByVal Condition As Func(Of Boolean), ByVal [Step] As Action)
        Steps.Enqueue(New KeyValuePair(Of Func(Of Boolean), Action)(Condition, [Step]))
    End Sub

    Public Function Start(Optional ByVal Fresh As Boolean = True) As ePlay
        If Fresh AndAlso Directory.Exists(Profile) Then Directory.Delete(Profile, True)
        If Answerer IsNot Nothing Then Answerer.Dispose()
        Answerer = New Timer With {.Interval = 100}
        Answerer.Start()
        Said.Clear()
        If Fresh Then Answers.Clear() : Steps.Clear()
        Dim Form As New ePlay
        Form.Show()
        Pump()
        Return Form
    End Function

    Public Sub Pump(Optional ByVal Milliseconds As Integer = 300)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Clicks a grid cell as the mouse does: it becomes current and its content is clicked.</summary>
    Public Sub ClickCell(ByVal Grid As DataGridView, ByVal Column As Integer, ByVal Row As Integer)
        Grid.CurrentCell = Grid(Column, Row)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, New Object() {New DataGridViewCellEventArgs(Column, Row)})
        Pump()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each Dialog As Form In Application.OpenForms
            If TypeOf Dialog Is ePlay OrElse Not Dialog.Visible Then Continue For
            Dim Reply As String = If(Answers.Count > 0, Answers.Dequeue(), "")
            Dim Buttons = Dialog.Controls.OfType(Of Button)()
            Dim Text As FieldInfo = Dialog.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If Text IsNot Nothing Then
                Said.Add(Text.GetValue(Dialog))
                Dim Pressed As Button = If(Buttons.FirstOrDefault(Function(b) b.Text = Reply), Buttons.First)
                Pressed.PerformClick()
            ElseIf Dialog.Controls.OfType(Of TextBox).Any Then
                Dialog.Controls.OfType(Of TextBox).First.Text = Reply
                Buttons.First(Function(b) b.Text = "OK").PerformClick()
            Else
                Dialog.DialogResult = DialogResult.OK
            End If
            Exit Sub
        Next
        If Steps.Count > 0 AndAlso Steps.Peek.Key.Invoke() Then Steps.Dequeue.Value.Invoke()
    End Sub
End Module
