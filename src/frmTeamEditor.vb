''' <summary>
''' Holds a team as a list of players and edits it through a modal player editor. The add button
''' reads a new player from the editor on OK and appends it. The edit button passes the selected
''' player in and writes the editor's fields back into that same object. Every change is made to
''' players and lstPlayers at the same index, so a list box selection stays a valid index into
''' players.
''' </summary>
Public Class frmTeamEditor

    Public Class Player
        Public Property Name As String
        Public Property BatSkill As Integer
        Public Property BowlSkill As Integer
        Public Property BowlType As Integer
    End Class

    ' The team, in the same order as lstPlayers shows it
    Private ReadOnly players As New List(Of Player)

    ''' <summary>
    ''' Removes at the same position from both lists; an index outside players throws from
    ''' List.RemoveAt before the list box is touched.
    ''' </summary>
    Public Sub RemovePlayerByIndex(index As Integer)
        players.RemoveAt(index)
        lstPlayers.Items.RemoveAt(index)
    End Sub

    Private Sub btnAddPlayer_Click(sender As Object, e As EventArgs) Handles btnAddPlayer.Click
        Using editor As New frmPlayerEditor()
            If editor.ShowDialog() = DialogResult.OK Then
                Dim player As New Player()
                ReadPlayer(editor, player)
                players.Add(player)
                lstPlayers.Items.Add(player.Name)
            End If
        End Using
    End Sub

    Private Sub btnEditPlayer_Click(sender As Object, e As EventArgs) Handles btnEditPlayer.Click
        Dim index As Integer = lstPlayers.SelectedIndex
        If index < 0 Then Return ' No player selected

        Using editor As New frmPlayerEditor(players(index))
            If editor.ShowDialog() = DialogResult.OK Then
                ReadPlayer(editor, players(index))
                lstPlayers.Items(index) = players(index).Name
            End If
        End Using
    End Sub

    ' Copies the Player Editor's fields into the player
    Private Sub ReadPlayer(editor As frmPlayerEditor, player As Player)
        player.Name = editor.txtPlayerName.Text
        ' NumericUpDown.Value is a Decimal; the assignment converts it to Integer, so 30D is
        ' stored as 30.
        player.BatSkill = editor.nudBatSkill.Value
        player.BowlSkill = editor.nudBowlSkill.Value
        ' The selected item is a KeyValuePair(Of String, Integer)
        player.BowlType = editor.cboBowlType.SelectedItem.Value
    End Sub
End Class
