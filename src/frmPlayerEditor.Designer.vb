<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlayerEditor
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmPlayerEditor))
        Me.lblPlayerNameHeading = New System.Windows.Forms.Label()
        Me.lblBatSkillHeading = New System.Windows.Forms.Label()
        Me.lblBowlSkillHeading = New System.Windows.Forms.Label()
        Me.nudBatSkill = New System.Windows.Forms.NumericUpDown()
        Me.nudBowlSkill = New System.Windows.Forms.NumericUpDown()
        Me.cboBowlType = New System.Windows.Forms.ComboBox()
        Me.lblBowlTypeHeading = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtPlayerName = New System.Windows.Forms.TextBox()
        Me.btnDeletePlayer = New System.Windows.Forms.Button()
        CType(Me.nudBatSkill, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBowlSkill, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPlayerNameHeading
        '
        Me.lblPlayerNameHeading.AutoSize = True
        Me.lblPlayerNameHeading.Location = New Point(21, 28)
        Me.lblPlayerNameHeading.Name = "lblPlayerNameHeading"
        Me.lblPlayerNameHeading.Size = New Size(149, 32)
        Me.lblPlayerNameHeading.TabIndex = 1
        Me.lblPlayerNameHeading.Text = "Player Name"
        '
        'lblBatSkillHeading
        '
        Me.lblBatSkillHeading.AutoSize = True
        Me.lblBatSkillHeading.Location = New Point(344, 28)
        Me.lblBatSkillHeading.Name = "lblBatSkillHeading"
        Me.lblBatSkillHeading.Size = New Size(98, 32)
        Me.lblBatSkillHeading.TabIndex = 2
        Me.lblBatSkillHeading.Text = "Bat Skill"
        '
        'lblBowlSkillHeading
        '
        Me.lblBowlSkillHeading.AutoSize = True
        Me.lblBowlSkillHeading.Location = New Point(467, 28)
        Me.lblBowlSkillHeading.Name = "lblBowlSkillHeading"
        Me.lblBowlSkillHeading.Size = New Size(115, 32)
        Me.lblBowlSkillHeading.TabIndex = 3
        Me.lblBowlSkillHeading.Text = "Bowl Skill"
        '
        'nudBatSkill
        '
        Me.nudBatSkill.Location = New Point(344, 72)
        Me.nudBatSkill.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.nudBatSkill.Name = "nudBatSkill"
        Me.nudBatSkill.Size = New Size(98, 39)
        Me.nudBatSkill.TabIndex = 6
        '
        'nudBowlSkill
        '
        Me.nudBowlSkill.Location = New Point(467, 73)
        Me.nudBowlSkill.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.nudBowlSkill.Name = "nudBowlSkill"
        Me.nudBowlSkill.Size = New Size(98, 39)
        Me.nudBowlSkill.TabIndex = 7
        '
        'cboBowlType
        '
        Me.cboBowlType.DisplayMember = "Key"
        Me.cboBowlType.FormattingEnabled = True
        Me.cboBowlType.Items.AddRange(New Object() {resources.GetObject("cboBowlType.Items"), resources.GetObject("cboBowlType.Items1"), resources.GetObject("cboBowlType.Items2"), resources.GetObject("cboBowlType.Items3"), resources.GetObject("cboBowlType.Items4")})
        Me.cboBowlType.Location = New Point(588, 71)
        Me.cboBowlType.Name = "cboBowlType"
        Me.cboBowlType.Size = New Size(190, 40)
        Me.cboBowlType.TabIndex = 8
        Me.cboBowlType.ValueMember = "Value"
        '
        'lblBowlTypeHeading
        '
        Me.lblBowlTypeHeading.AutoSize = True
        Me.lblBowlTypeHeading.Location = New Point(588, 28)
        Me.lblBowlTypeHeading.Name = "lblBowlTypeHeading"
        Me.lblBowlTypeHeading.Size = New Size(123, 32)
        Me.lblBowlTypeHeading.TabIndex = 4
        Me.lblBowlTypeHeading.Text = "Bowl Type"
        '
        'btnSave
        '
        Me.btnSave.Location = New Point(21, 151)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New Size(190, 46)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New Point(217, 151)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New Size(190, 46)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "Cancel"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtPlayerName
        '
        Me.txtPlayerName.Location = New Point(21, 73)
        Me.txtPlayerName.Name = "txtPlayerName"
        Me.txtPlayerName.Size = New Size(293, 39)
        Me.txtPlayerName.TabIndex = 5
        '
        'btnDeletePlayer
        '
        Me.btnDeletePlayer.ForeColor = Color.Red
        Me.btnDeletePlayer.Location = New Point(588, 151)
        Me.btnDeletePlayer.Name = "btnDeletePlayer"
        Me.btnDeletePlayer.Size = New Size(190, 46)
        Me.btnDeletePlayer.TabIndex = 11
        Me.btnDeletePlayer.Text = "Delete Player"
        Me.btnDeletePlayer.UseVisualStyleBackColor = True
        '
        'frmPlayerEditor
        '
        Me.AutoScaleDimensions = New SizeF(13F, 32F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New Size(801, 239)
        Me.Controls.Add(Me.btnDeletePlayer)
        Me.Controls.Add(Me.txtPlayerName)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblBowlTypeHeading)
        Me.Controls.Add(Me.cboBowlType)
        Me.Controls.Add(Me.nudBowlSkill)
        Me.Controls.Add(Me.nudBatSkill)
        Me.Controls.Add(Me.lblBowlSkillHeading)
        Me.Controls.Add(Me.lblBatSkillHeading)
        Me.Controls.Add(Me.lblPlayerNameHeading)
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Name = "frmPlayerEditor"
        Me.Text = "Player Editor"
        CType(Me.nudBatSkill, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBowlSkill, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblPlayerNameHeading As Label
    Friend WithEvents lblBatSkillHeading As Label
    Friend WithEvents lblBowlSkillHeading As Label
    Friend WithEvents nudBatSkill As NumericUpDown
    Friend WithEvents nudBowlSkill As NumericUpDown
    Friend WithEvents cboBowlType As ComboBox
    Friend WithEvents lblBowlTypeHeading As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents txtPlayerName As TextBox
    Friend WithEvents btnDeletePlayer As Button
End Class
