Public Class frmPlayerEditor

    ' The player this form was opened with; Nothing for a new player
    Private ReadOnly openedPlayer As frmTeamEditor.Player

    Private Sub frmPlayerEditor_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(player As frmTeamEditor.Player)
        ' Initialize the form components
        InitializeComponent()
        openedPlayer = player

        ' Check if the player is not null before accessing its properties
        If player IsNot Nothing Then
            ' Populate the form fields with the player's data
            txtPlayerName.Text = player.Name
            ' The spinners allow 0 to 70, so a stored skill outside that range makes setting Value
            ' throw.
            nudBatSkill.Value = player.BatSkill
            nudBowlSkill.Value = player.BowlSkill

            ' Set the selected item in cboBowlType
            For i As Integer = 0 To cboBowlType.Items.Count - 1
                ' Each item in cboBowlType is a KeyValuePair(Of String, Integer)
                Dim item As System.Collections.Generic.KeyValuePair(Of String, Integer) = cboBowlType.Items(i)
                ' If no item's Value matches, SelectedIndex stays -1 and Save refuses until a bowl
                ' type is picked.
                If item.Value = player.BowlType Then
                    cboBowlType.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If String.IsNullOrWhiteSpace(txtPlayerName.Text) Then
            MessageBox.Show("Player Name cannot be empty.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ' Exit the method if the player name is empty
        End If

        ' Ensure a bowl type is selected
        If cboBowlType.SelectedIndex < 0 Then
            MessageBox.Show("Please select a Bowl Type.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ' Exit the method if no bowl type is selected
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnDeletePlayer_Click(sender As Object, e As EventArgs) Handles btnDeletePlayer.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to delete the selected player?", "Delete Player", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If result = DialogResult.Yes Then

            ' The player this form was opened with is the one selected in the team list; a new
            ' player is not in the team yet, so there is none to remove.
            Dim selectedPlayerIndex As Integer = frmTeamEditor.lstPlayers.SelectedIndex

            ' Remove the player from the team's list
            If openedPlayer IsNot Nothing Then frmTeamEditor.RemovePlayerByIndex(selectedPlayerIndex)

            ' DialogResult is not set here, so a modal caller gets Cancel rather than OK after a
            ' delete.
            Me.Close()
        End If
    End Sub
End Class
