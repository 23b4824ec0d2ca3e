<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePOLPOD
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
        Me.components = New System.ComponentModel.Container()
        Me.rbPOL = New System.Windows.Forms.RadioButton()
        Me.rbPOD = New System.Windows.Forms.RadioButton()
        Me.btnSAVE = New System.Windows.Forms.Button()
        Me.cbPOL = New System.Windows.Forms.ComboBox()
        Me.cbPOD = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbNewPOL = New System.Windows.Forms.TextBox()
        Me.tbNewPOD = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cbSavetoFile = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'rbPOL
        '
        Me.rbPOL.AutoSize = True
        Me.rbPOL.Location = New System.Drawing.Point(16, 13)
        Me.rbPOL.Margin = New System.Windows.Forms.Padding(4)
        Me.rbPOL.Name = "rbPOL"
        Me.rbPOL.Size = New System.Drawing.Size(54, 21)
        Me.rbPOL.TabIndex = 0
        Me.rbPOL.TabStop = True
        Me.rbPOL.Text = "POL"
        Me.rbPOL.UseVisualStyleBackColor = True
        '
        'rbPOD
        '
        Me.rbPOD.AutoSize = True
        Me.rbPOD.Location = New System.Drawing.Point(16, 42)
        Me.rbPOD.Margin = New System.Windows.Forms.Padding(4)
        Me.rbPOD.Name = "rbPOD"
        Me.rbPOD.Size = New System.Drawing.Size(56, 21)
        Me.rbPOD.TabIndex = 1
        Me.rbPOD.TabStop = True
        Me.rbPOD.Text = "POD"
        Me.rbPOD.UseVisualStyleBackColor = True
        '
        'btnSAVE
        '
        Me.btnSAVE.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSAVE.BackColor = System.Drawing.Color.Transparent
        Me.btnSAVE.Enabled = False
        Me.btnSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnSAVE.Location = New System.Drawing.Point(116, 90)
        Me.btnSAVE.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSAVE.Name = "btnSAVE"
        Me.btnSAVE.Size = New System.Drawing.Size(191, 28)
        Me.btnSAVE.TabIndex = 2
        Me.btnSAVE.Text = "SAVE"
        Me.btnSAVE.UseVisualStyleBackColor = False
        '
        'cbPOL
        '
        Me.cbPOL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPOL.Enabled = False
        Me.cbPOL.FormattingEnabled = True
        Me.cbPOL.Location = New System.Drawing.Point(77, 12)
        Me.cbPOL.Name = "cbPOL"
        Me.cbPOL.Size = New System.Drawing.Size(100, 24)
        Me.cbPOL.TabIndex = 3
        '
        'cbPOD
        '
        Me.cbPOD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPOD.Enabled = False
        Me.cbPOD.FormattingEnabled = True
        Me.cbPOD.Location = New System.Drawing.Point(77, 41)
        Me.cbPOD.Name = "cbPOD"
        Me.cbPOD.Size = New System.Drawing.Size(100, 24)
        Me.cbPOD.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(184, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "to"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Location = New System.Drawing.Point(184, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "to"
        '
        'tbNewPOL
        '
        Me.tbNewPOL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNewPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNewPOL.Enabled = False
        Me.tbNewPOL.Location = New System.Drawing.Point(209, 13)
        Me.tbNewPOL.MaxLength = 5
        Me.tbNewPOL.Name = "tbNewPOL"
        Me.tbNewPOL.Size = New System.Drawing.Size(73, 23)
        Me.tbNewPOL.TabIndex = 6
        '
        'tbNewPOD
        '
        Me.tbNewPOD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNewPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNewPOD.Enabled = False
        Me.tbNewPOD.Location = New System.Drawing.Point(209, 41)
        Me.tbNewPOD.MaxLength = 5
        Me.tbNewPOD.Name = "tbNewPOD"
        Me.tbNewPOD.Size = New System.Drawing.Size(73, 23)
        Me.tbNewPOD.TabIndex = 6
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'cbSavetoFile
        '
        Me.cbSavetoFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbSavetoFile.AutoSize = True
        Me.cbSavetoFile.Location = New System.Drawing.Point(12, 95)
        Me.cbSavetoFile.Name = "cbSavetoFile"
        Me.cbSavetoFile.Size = New System.Drawing.Size(97, 21)
        Me.cbSavetoFile.TabIndex = 7
        Me.cbSavetoFile.Text = "Save to file"
        Me.cbSavetoFile.UseVisualStyleBackColor = True
        '
        'ChangePOLPOD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(320, 131)
        Me.Controls.Add(Me.cbSavetoFile)
        Me.Controls.Add(Me.tbNewPOD)
        Me.Controls.Add(Me.tbNewPOL)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbPOD)
        Me.Controls.Add(Me.cbPOL)
        Me.Controls.Add(Me.btnSAVE)
        Me.Controls.Add(Me.rbPOD)
        Me.Controls.Add(Me.rbPOL)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ChangePOLPOD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change POL/POD"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbPOL As System.Windows.Forms.RadioButton
    Friend WithEvents rbPOD As System.Windows.Forms.RadioButton
    Friend WithEvents btnSAVE As System.Windows.Forms.Button
    Friend WithEvents cbPOL As System.Windows.Forms.ComboBox
    Friend WithEvents cbPOD As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbNewPOL As System.Windows.Forms.TextBox
    Friend WithEvents tbNewPOD As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cbSavetoFile As System.Windows.Forms.CheckBox
End Class
