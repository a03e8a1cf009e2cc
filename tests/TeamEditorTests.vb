' Drives the main window and the Player Editor it opens, answering each modal form with a timer
Public Class TeamEditorTests

    Private ReadOnly team As frmTeamEditor

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test; assigning Nothing disposes the
    ''' default form instance, so the next read of My.Forms creates a new one.
    ''' </summary>
    Public Sub New()
        ' A new main window for each test
        Team_Editor.My.Forms.frmTeamEditor = Nothing
        team = Team_Editor.My.Forms.frmTeamEditor
        team.Show()
    End Sub

    ' Runs answer on the next form that opens
    Private Sub WhenShown(Of T As Form)(answer As Action(Of T))
        ' The timer runs on the UI thread and keeps ticking while ShowDialog's modal loop runs, so
        ' it must be started before the click that opens the form. The new form is looked for at
        ' index before, the slot it takes when the count grows from before to before + 1.
        Dim before As Integer = Application.OpenForms.Count
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                If Application.OpenForms.Count = before Then Return
                timer.Stop()
                answer(DirectCast(Application.OpenForms(before), T))
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a modal form closes it with that result; captions, when given,
    ''' collects the title of each form answered.
    ''' </summary>
    Private Sub AnswerMessage(answer As DialogResult, Optional captions As List(Of String) = Nothing)
        WhenShown(Of Form)(
            Sub(box)
                captions?.Add(box.Text)
                box.DialogResult = answer
            End Sub)
    End Sub

    Private Sub AddPlayer(name As String)
        WhenShown(Of frmPlayerEditor)(
            Sub(editor)
                editor.txtPlayerName.Text = name
                editor.nudBatSkill.Value = 30
                editor.nudBowlSkill.Value = 40
                editor.cboBowlType.SelectedIndex = 2
                editor.btnSave.PerformClick()
            End Sub)
        ' The click blocks in ShowDialog until the answer above saves, so the player is listed by
        ' the time AddPlayer returns.
        team.btnAddPlayer.PerformClick()
    End Sub

    Private Function ListedNames() As String()
        Return team.lstPlayers.Items.Cast(Of String)().ToArray()
    End Function

    ' Opens the player at index in the Player Editor, cancels, and returns what the editor showed
    Private Function EditorFieldsOf(index As Integer) As Object()
        ' shown is filled inside the callback, which runs while PerformClick is still blocked in
        ' ShowDialog, so it is set by the time the function returns.
        Dim shown As Object() = Nothing
        team.lstPlayers.SelectedIndex = index
        WhenShown(Of frmPlayerEditor)(
            Sub(editor)
                shown = {editor.txtPlayerName.Text, editor.nudBatSkill.Value, editor.nudBowlSkill.Value, editor.cboBowlType.SelectedIndex}
                editor.btnClose.PerformClick()
            End Sub)
        team.btnEditPlayer.PerformClick()
        Return shown
    End Function

    <Fact>
    Public Sub AddPlayerSaveAddsThePlayerToTheList()
        AddPlayer("Smith")
        Assert.Equal({"Smith"}, ListedNames())
    End Sub

    <Fact>
    Public Sub EditPlayerShowsTheSelectedPlayerAndSavesTheChanges()
        AddPlayer("Smith")
        AddPlayer("Jones")
        ' AddPlayer's 30 and 40 come back as Decimals (30D, 40D) because NumericUpDown.Value is
        ' Decimal; 2 is the combo box index it chose.
        Assert.Equal(New Object() {"Jones", 30D, 40D, 2}, EditorFieldsOf(1))
        WhenShown(Of frmPlayerEditor)(
            Sub(editor)
                editor.txtPlayerName.Text = "Brown"
                editor.nudBatSkill.Value = 55
                editor.cboBowlType.SelectedIndex = 4
                editor.btnSave.PerformClick()
            End Sub)
        team.btnEditPlayer.PerformClick()
        Assert.Equal({"Smith", "Brown"}, ListedNames())
        Assert.Equal(New Object() {"Brown", 55D, 40D, 4}, EditorFieldsOf(1))
    End Sub

    <Fact>
    Public Sub SaveRefusesAnEmptyNameOrNoBowlTypeAndStaysOpen()
        Dim captions As New List(Of String)
        Dim stayedOpen As New List(Of Boolean)
        WhenShown(Of frmPlayerEditor)(
            Sub(editor)
                editor.cboBowlType.SelectedIndex = 0
                ' Each message answer is armed before its Save click, because the message opened
                ' by that click blocks until answered; Visible is read afterwards to see whether
                ' the editor stayed open.
                AnswerMessage(DialogResult.OK, captions)
                editor.btnSave.PerformClick()
                stayedOpen.Add(editor.Visible)

                editor.txtPlayerName.Text = "Smith"
                editor.cboBowlType.SelectedIndex = -1
                AnswerMessage(DialogResult.OK, captions)
                editor.btnSave.PerformClick()
                stayedOpen.Add(editor.Visible)
                editor.btnClose.PerformClick()
            End Sub)
        team.btnAddPlayer.PerformClick()
        Assert.Equal({"Error", "Error"}, captions)
        Assert.Equal({True, True}, stayedOpen)
        ' Closing without a successful save leaves the team empty.
        Assert.Empty(ListedNames())
    End Sub

    <Fact>
    Public Sub CancelChangesNothing()
        AddPlayer("Smith")
        team.lstPlayers.SelectedIndex = 0
        WhenShown(Of frmPlayerEditor)(
            Sub(editor)
                editor.txtPlayerName.Text = "Brown"
                editor.btnClose.PerformClick()
            End Sub)
        team.btnEditPlayer.PerformClick()
        Assert.Equal({"Smith"}, ListedNames())
    End Sub

    <Fact>
    Public Sub DeletePlayerRemovesTheSelectedPlayerOnlyOnYes()
        AddPlayer("Smith")
        AddPlayer("Jones")
        team.lstPlayers.SelectedIndex = 0
        Dim afterNo As String() = Nothing
        WhenShown(Of frmPlayerEditor)(
            Sub(editor)
                AnswerMessage(DialogResult.No)
                editor.btnDeletePlayer.PerformClick()
                ' Read while the editor is still open, right after answering No.
                afterNo = ListedNames()
                AnswerMessage(DialogResult.Yes)
                editor.btnDeletePlayer.PerformClick()
            End Sub)
        team.btnEditPlayer.PerformClick()
        Assert.Equal({"Smith", "Jones"}, afterNo)
        Assert.Equal({"Jones"}, ListedNames())

        ' The team itself no longer holds the player: the first one now is Jones
        Assert.Equal("Jones", EditorFieldsOf(0)(0))
    End Sub

    <Fact>
    Public Sub DeleteOnANewPlayerKeepsTheSelectedPlayer()
        AddPlayer("Smith")
        ' A player is selected while a new player is being edited, so this checks that Delete in
        ' an editor opened by Add leaves that selected player in the team.
        team.lstPlayers.SelectedIndex = 0
        WhenShown(Of frmPlayerEditor)(
            Sub(editor)
                AnswerMessage(DialogResult.Yes)
                editor.btnDeletePlayer.PerformClick()
            End Sub)
        team.btnAddPlayer.PerformClick()
        Assert.Equal({"Smith"}, ListedNames())
    End Sub
End Class
