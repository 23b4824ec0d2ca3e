<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEXPORT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEXPORT))
        Me.rbPOL = New System.Windows.Forms.RadioButton()
        Me.rbPOD = New System.Windows.Forms.RadioButton()
        Me.rbPOLPlusPOD = New System.Windows.Forms.RadioButton()
        Me.rbBAYNUMBER = New System.Windows.Forms.RadioButton()
        Me.rbOPERATOR = New System.Windows.Forms.RadioButton()
        Me.rbIMDG = New System.Windows.Forms.RadioButton()
        Me.rbOOG = New System.Windows.Forms.RadioButton()
        Me.rbREEFER = New System.Windows.Forms.RadioButton()
        Me.rbDGRFOOG = New System.Windows.Forms.RadioButton()
        Me.cbPOL = New System.Windows.Forms.ComboBox()
        Me.cbPOD = New System.Windows.Forms.ComboBox()
        Me.cbPOL1 = New System.Windows.Forms.ComboBox()
        Me.cbPOD1 = New System.Windows.Forms.ComboBox()
        Me.lbPODPlus = New System.Windows.Forms.Label()
        Me.cbOPERATOR = New System.Windows.Forms.ComboBox()
        Me.cbBAY = New System.Windows.Forms.ComboBox()
        Me.btnEXPORT = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbAddToExport = New System.Windows.Forms.LinkLabel()
        Me.cboxPOL_DG_RF_OOG = New System.Windows.Forms.CheckBox()
        Me.cboxPOD_DG_RF_OOG = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'rbPOL
        '
        Me.rbPOL.AutoSize = True
        Me.rbPOL.Location = New System.Drawing.Point(12, 6)
        Me.rbPOL.Name = "rbPOL"
        Me.rbPOL.Size = New System.Drawing.Size(46, 17)
        Me.rbPOL.TabIndex = 0
        Me.rbPOL.TabStop = True
        Me.rbPOL.Text = "POL"
        Me.rbPOL.UseVisualStyleBackColor = True
        '
        'rbPOD
        '
        Me.rbPOD.AutoSize = True
        Me.rbPOD.Location = New System.Drawing.Point(12, 31)
        Me.rbPOD.Name = "rbPOD"
        Me.rbPOD.Size = New System.Drawing.Size(48, 17)
        Me.rbPOD.TabIndex = 1
        Me.rbPOD.TabStop = True
        Me.rbPOD.Text = "POD"
        Me.rbPOD.UseVisualStyleBackColor = True
        '
        'rbPOLPlusPOD
        '
        Me.rbPOLPlusPOD.AutoSize = True
        Me.rbPOLPlusPOD.Location = New System.Drawing.Point(12, 56)
        Me.rbPOLPlusPOD.Name = "rbPOLPlusPOD"
        Me.rbPOLPlusPOD.Size = New System.Drawing.Size(81, 17)
        Me.rbPOLPlusPOD.TabIndex = 2
        Me.rbPOLPlusPOD.TabStop = True
        Me.rbPOLPlusPOD.Text = "POL + POD"
        Me.rbPOLPlusPOD.UseVisualStyleBackColor = True
        '
        'rbBAYNUMBER
        '
        Me.rbBAYNUMBER.AutoSize = True
        Me.rbBAYNUMBER.Location = New System.Drawing.Point(12, 106)
        Me.rbBAYNUMBER.Name = "rbBAYNUMBER"
        Me.rbBAYNUMBER.Size = New System.Drawing.Size(83, 17)
        Me.rbBAYNUMBER.TabIndex = 4
        Me.rbBAYNUMBER.TabStop = True
        Me.rbBAYNUMBER.Text = "Bay Number"
        Me.rbBAYNUMBER.UseVisualStyleBackColor = True
        '
        'rbOPERATOR
        '
        Me.rbOPERATOR.AutoSize = True
        Me.rbOPERATOR.Location = New System.Drawing.Point(12, 81)
        Me.rbOPERATOR.Name = "rbOPERATOR"
        Me.rbOPERATOR.Size = New System.Drawing.Size(66, 17)
        Me.rbOPERATOR.TabIndex = 3
        Me.rbOPERATOR.TabStop = True
        Me.rbOPERATOR.Text = "Operator"
        Me.rbOPERATOR.UseVisualStyleBackColor = True
        '
        'rbIMDG
        '
        Me.rbIMDG.AutoSize = True
        Me.rbIMDG.Location = New System.Drawing.Point(12, 129)
        Me.rbIMDG.Name = "rbIMDG"
        Me.rbIMDG.Size = New System.Drawing.Size(77, 17)
        Me.rbIMDG.TabIndex = 5
        Me.rbIMDG.TabStop = True
        Me.rbIMDG.Text = "IMDG Only"
        Me.rbIMDG.UseVisualStyleBackColor = True
        '
        'rbOOG
        '
        Me.rbOOG.AutoSize = True
        Me.rbOOG.Location = New System.Drawing.Point(12, 152)
        Me.rbOOG.Name = "rbOOG"
        Me.rbOOG.Size = New System.Drawing.Size(73, 17)
        Me.rbOOG.TabIndex = 6
        Me.rbOOG.TabStop = True
        Me.rbOOG.Text = "OOG Only"
        Me.rbOOG.UseVisualStyleBackColor = True
        '
        'rbREEFER
        '
        Me.rbREEFER.AutoSize = True
        Me.rbREEFER.Location = New System.Drawing.Point(12, 175)
        Me.rbREEFER.Name = "rbREEFER"
        Me.rbREEFER.Size = New System.Drawing.Size(92, 17)
        Me.rbREEFER.TabIndex = 7
        Me.rbREEFER.TabStop = True
        Me.rbREEFER.Text = "REEFER Only"
        Me.rbREEFER.UseVisualStyleBackColor = True
        '
        'rbDGRFOOG
        '
        Me.rbDGRFOOG.AutoSize = True
        Me.rbDGRFOOG.Location = New System.Drawing.Point(12, 199)
        Me.rbDGRFOOG.Name = "rbDGRFOOG"
        Me.rbDGRFOOG.Size = New System.Drawing.Size(127, 17)
        Me.rbDGRFOOG.TabIndex = 8
        Me.rbDGRFOOG.TabStop = True
        Me.rbDGRFOOG.Text = "DG + RF + OOG Only"
        Me.rbDGRFOOG.UseVisualStyleBackColor = True
        '
        'cbPOL
        '
        Me.cbPOL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbPOL.FormattingEnabled = True
        Me.cbPOL.Location = New System.Drawing.Point(115, 3)
        Me.cbPOL.Name = "cbPOL"
        Me.cbPOL.Size = New System.Drawing.Size(97, 24)
        Me.cbPOL.Sorted = True
        Me.cbPOL.TabIndex = 9
        '
        'cbPOD
        '
        Me.cbPOD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbPOD.FormattingEnabled = True
        Me.cbPOD.Location = New System.Drawing.Point(115, 28)
        Me.cbPOD.Name = "cbPOD"
        Me.cbPOD.Size = New System.Drawing.Size(97, 24)
        Me.cbPOD.Sorted = True
        Me.cbPOD.TabIndex = 10
        '
        'cbPOL1
        '
        Me.cbPOL1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPOL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbPOL1.FormattingEnabled = True
        Me.cbPOL1.Location = New System.Drawing.Point(115, 53)
        Me.cbPOL1.Name = "cbPOL1"
        Me.cbPOL1.Size = New System.Drawing.Size(97, 24)
        Me.cbPOL1.Sorted = True
        Me.cbPOL1.TabIndex = 11
        '
        'cbPOD1
        '
        Me.cbPOD1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPOD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbPOD1.FormattingEnabled = True
        Me.cbPOD1.Location = New System.Drawing.Point(263, 53)
        Me.cbPOD1.Name = "cbPOD1"
        Me.cbPOD1.Size = New System.Drawing.Size(97, 24)
        Me.cbPOD1.Sorted = True
        Me.cbPOD1.TabIndex = 12
        '
        'lbPODPlus
        '
        Me.lbPODPlus.AutoSize = True
        Me.lbPODPlus.Location = New System.Drawing.Point(218, 60)
        Me.lbPODPlus.Name = "lbPODPlus"
        Me.lbPODPlus.Size = New System.Drawing.Size(39, 13)
        Me.lbPODPlus.TabIndex = 14
        Me.lbPODPlus.Text = "+ POD"
        '
        'cbOPERATOR
        '
        Me.cbOPERATOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOPERATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbOPERATOR.FormattingEnabled = True
        Me.cbOPERATOR.Location = New System.Drawing.Point(115, 78)
        Me.cbOPERATOR.Name = "cbOPERATOR"
        Me.cbOPERATOR.Size = New System.Drawing.Size(97, 24)
        Me.cbOPERATOR.Sorted = True
        Me.cbOPERATOR.TabIndex = 13
        '
        'cbBAY
        '
        Me.cbBAY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBAY.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbBAY.FormattingEnabled = True
        Me.cbBAY.Location = New System.Drawing.Point(115, 103)
        Me.cbBAY.Name = "cbBAY"
        Me.cbBAY.Size = New System.Drawing.Size(97, 24)
        Me.cbBAY.Sorted = True
        Me.cbBAY.TabIndex = 13
        '
        'btnEXPORT
        '
        Me.btnEXPORT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEXPORT.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnEXPORT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEXPORT.Enabled = False
        Me.btnEXPORT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnEXPORT.ForeColor = System.Drawing.Color.White
        Me.btnEXPORT.Location = New System.Drawing.Point(263, 175)
        Me.btnEXPORT.Name = "btnEXPORT"
        Me.btnEXPORT.Size = New System.Drawing.Size(97, 41)
        Me.btnEXPORT.TabIndex = 15
        Me.btnEXPORT.Text = "EXPORT"
        Me.btnEXPORT.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'lbAddToExport
        '
        Me.lbAddToExport.ActiveLinkColor = System.Drawing.Color.White
        Me.lbAddToExport.AutoSize = True
        Me.lbAddToExport.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lbAddToExport.Enabled = False
        Me.lbAddToExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbAddToExport.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbAddToExport.LinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbAddToExport.Location = New System.Drawing.Point(218, 106)
        Me.lbAddToExport.Name = "lbAddToExport"
        Me.lbAddToExport.Size = New System.Drawing.Size(112, 17)
        Me.lbAddToExport.TabIndex = 16
        Me.lbAddToExport.TabStop = True
        Me.lbAddToExport.Text = "Add for Export"
        Me.lbAddToExport.VisitedLinkColor = System.Drawing.Color.White
        '
        'cboxPOL_DG_RF_OOG
        '
        Me.cboxPOL_DG_RF_OOG.AutoSize = True
        Me.cboxPOL_DG_RF_OOG.Enabled = False
        Me.cboxPOL_DG_RF_OOG.Location = New System.Drawing.Point(221, 7)
        Me.cboxPOL_DG_RF_OOG.Name = "cboxPOL_DG_RF_OOG"
        Me.cboxPOL_DG_RF_OOG.Size = New System.Drawing.Size(128, 17)
        Me.cboxPOL_DG_RF_OOG.TabIndex = 17
        Me.cboxPOL_DG_RF_OOG.Text = "DG + RF + OOG Only"
        Me.cboxPOL_DG_RF_OOG.UseVisualStyleBackColor = True
        '
        'cboxPOD_DG_RF_OOG
        '
        Me.cboxPOD_DG_RF_OOG.AutoSize = True
        Me.cboxPOD_DG_RF_OOG.Enabled = False
        Me.cboxPOD_DG_RF_OOG.Location = New System.Drawing.Point(221, 32)
        Me.cboxPOD_DG_RF_OOG.Name = "cboxPOD_DG_RF_OOG"
        Me.cboxPOD_DG_RF_OOG.Size = New System.Drawing.Size(128, 17)
        Me.cboxPOD_DG_RF_OOG.TabIndex = 17
        Me.cboxPOD_DG_RF_OOG.Text = "DG + RF + OOG Only"
        Me.cboxPOD_DG_RF_OOG.UseVisualStyleBackColor = True
        '
        'frmEXPORT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(372, 226)
        Me.Controls.Add(Me.cboxPOD_DG_RF_OOG)
        Me.Controls.Add(Me.cboxPOL_DG_RF_OOG)
        Me.Controls.Add(Me.lbAddToExport)
        Me.Controls.Add(Me.btnEXPORT)
        Me.Controls.Add(Me.lbPODPlus)
        Me.Controls.Add(Me.cbPOD1)
        Me.Controls.Add(Me.cbBAY)
        Me.Controls.Add(Me.cbOPERATOR)
        Me.Controls.Add(Me.cbPOL1)
        Me.Controls.Add(Me.cbPOD)
        Me.Controls.Add(Me.cbPOL)
        Me.Controls.Add(Me.rbDGRFOOG)
        Me.Controls.Add(Me.rbREEFER)
        Me.Controls.Add(Me.rbOOG)
        Me.Controls.Add(Me.rbIMDG)
        Me.Controls.Add(Me.rbOPERATOR)
        Me.Controls.Add(Me.rbBAYNUMBER)
        Me.Controls.Add(Me.rbPOLPlusPOD)
        Me.Controls.Add(Me.rbPOD)
        Me.Controls.Add(Me.rbPOL)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEXPORT"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export Filter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbPOL As System.Windows.Forms.RadioButton
    Friend WithEvents rbPOD As System.Windows.Forms.RadioButton
    Friend WithEvents rbPOLPlusPOD As System.Windows.Forms.RadioButton
    Friend WithEvents rbBAYNUMBER As System.Windows.Forms.RadioButton
    Friend WithEvents rbOPERATOR As System.Windows.Forms.RadioButton
    Friend WithEvents rbIMDG As System.Windows.Forms.RadioButton
    Friend WithEvents rbOOG As System.Windows.Forms.RadioButton
    Friend WithEvents rbREEFER As System.Windows.Forms.RadioButton
    Friend WithEvents rbDGRFOOG As System.Windows.Forms.RadioButton
    Friend WithEvents cbPOL As System.Windows.Forms.ComboBox
    Friend WithEvents cbPOD As System.Windows.Forms.ComboBox
    Friend WithEvents cbPOL1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbPOD1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbPODPlus As System.Windows.Forms.Label
    Friend WithEvents cbOPERATOR As System.Windows.Forms.ComboBox
    Friend WithEvents cbBAY As System.Windows.Forms.ComboBox
    Friend WithEvents btnEXPORT As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbAddToExport As System.Windows.Forms.LinkLabel
    Friend WithEvents cboxPOL_DG_RF_OOG As System.Windows.Forms.CheckBox
    Friend WithEvents cboxPOD_DG_RF_OOG As System.Windows.Forms.CheckBox
End Class
