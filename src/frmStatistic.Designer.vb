<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistic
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
        Me.lvSTATISTIC = New System.Windows.Forms.ListView()
        Me.cPOD = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cUNITS = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cWEIGHT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cIMDG = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cREEFER = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cOOG = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'lvSTATISTIC
        '
        Me.lvSTATISTIC.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cPOD, Me.cUNITS, Me.cWEIGHT, Me.cIMDG, Me.cREEFER, Me.cOOG})
        Me.lvSTATISTIC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvSTATISTIC.FullRowSelect = True
        Me.lvSTATISTIC.GridLines = True
        Me.lvSTATISTIC.Name = "lvSTATISTIC"
        Me.lvSTATISTIC.TabIndex = 0
        Me.lvSTATISTIC.View = System.Windows.Forms.View.Details
        '
        'cPOD
        '
        Me.cPOD.Text = "POD"
        Me.cPOD.Width = 80
        '
        'cUNITS
        '
        Me.cUNITS.Text = "Units"
        Me.cUNITS.Width = 70
        '
        'cWEIGHT
        '
        Me.cWEIGHT.Text = "Weight (mt)"
        Me.cWEIGHT.Width = 100
        '
        'cIMDG
        '
        Me.cIMDG.Text = "IMDG"
        Me.cIMDG.Width = 70
        '
        'cREEFER
        '
        Me.cREEFER.Text = "REEFER"
        Me.cREEFER.Width = 70
        '
        'cOOG
        '
        Me.cOOG.Text = "OOG"
        Me.cOOG.Width = 70
        '
        'frmStatistic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 250)
        Me.Controls.Add(Me.lvSTATISTIC)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmStatistic"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Simple Statistic"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvSTATISTIC As System.Windows.Forms.ListView
    Friend WithEvents cPOD As System.Windows.Forms.ColumnHeader
    Friend WithEvents cUNITS As System.Windows.Forms.ColumnHeader
    Friend WithEvents cWEIGHT As System.Windows.Forms.ColumnHeader
    Friend WithEvents cIMDG As System.Windows.Forms.ColumnHeader
    Friend WithEvents cREEFER As System.Windows.Forms.ColumnHeader
    Friend WithEvents cOOG As System.Windows.Forms.ColumnHeader
End Class
