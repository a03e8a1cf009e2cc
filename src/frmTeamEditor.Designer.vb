<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeamEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstPlayers = New System.Windows.Forms.ListBox()
        Me.btnAddPlayer = New System.Windows.Forms.Button()
        Me.btnEditPlayer = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstPlayers
        '
        Me.lstPlayers.FormattingEnabled = True
        Me.lstPlayers.ItemHeight = 32
        Me.lstPlayers.Location = New Point(21, 21)
        Me.lstPlayers.Name = "lstPlayers"
        Me.lstPlayers.Size = New Size(386, 388)
        Me.lstPlayers.TabIndex = 0
        '
        'btnAddPlayer
        '
        Me.btnAddPlayer.Location = New Point(427, 21)
        Me.btnAddPlayer.Name = "btnAddPlayer"
        Me.btnAddPlayer.Size = New Size(190, 58)
        Me.btnAddPlayer.TabIndex = 1
        Me.btnAddPlayer.Text = "Add Player"
        Me.btnAddPlayer.UseVisualStyleBackColor = True
        '
        'btnEditPlayer
        '
        Me.btnEditPlayer.Location = New Point(427, 91)
        Me.btnEditPlayer.Name = "btnEditPlayer"
        Me.btnEditPlayer.Size = New Size(190, 58)
        Me.btnEditPlayer.TabIndex = 2
        Me.btnEditPlayer.Text = "Edit Player"
        Me.btnEditPlayer.UseVisualStyleBackColor = True
        '
        'frmTeamEditor
        '
        Me.AutoScaleDimensions = New SizeF(13F, 32F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New Size(638, 430)
        Me.Controls.Add(Me.btnEditPlayer)
        Me.Controls.Add(Me.btnAddPlayer)
        Me.Controls.Add(Me.lstPlayers)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.Name = "frmTeamEditor"
        Me.Text = "Team Editor"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstPlayers As ListBox
    Friend WithEvents btnAddPlayer As Button
    Friend WithEvents btnEditPlayer As Button
End Class
