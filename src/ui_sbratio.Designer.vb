<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ui_sbratio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ui_sbratio))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ratio43 = New System.Windows.Forms.Label()
        Me.ratio169 = New System.Windows.Forms.Label()
        Me.mbtn_cancel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Scoreboard Ratio"
        '
        'ratio43
        '
        Me.ratio43.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ratio43.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ratio43.ForeColor = System.Drawing.Color.Gray
        Me.ratio43.Location = New System.Drawing.Point(48, 57)
        Me.ratio43.Name = "ratio43"
        Me.ratio43.Size = New System.Drawing.Size(207, 51)
        Me.ratio43.TabIndex = 3
        Me.ratio43.Text = "4:3"
        Me.ratio43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ratio169
        '
        Me.ratio169.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ratio169.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ratio169.ForeColor = System.Drawing.Color.Gray
        Me.ratio169.Location = New System.Drawing.Point(262, 57)
        Me.ratio169.Name = "ratio169"
        Me.ratio169.Size = New System.Drawing.Size(207, 51)
        Me.ratio169.TabIndex = 4
        Me.ratio169.Text = "16:9"
        Me.ratio169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mbtn_cancel
        '
        Me.mbtn_cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_cancel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_cancel.Location = New System.Drawing.Point(192, 125)
        Me.mbtn_cancel.Name = "mbtn_cancel"
        Me.mbtn_cancel.Size = New System.Drawing.Size(130, 40)
        Me.mbtn_cancel.TabIndex = 5
        Me.mbtn_cancel.Text = "CANCEL"
        Me.mbtn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ui_sbratio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(516, 189)
        Me.Controls.Add(Me.mbtn_cancel)
        Me.Controls.Add(Me.ratio169)
        Me.Controls.Add(Me.ratio43)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ui_sbratio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scoreboard Ratio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ratio43 As System.Windows.Forms.Label
    Friend WithEvents ratio169 As System.Windows.Forms.Label
    Friend WithEvents mbtn_cancel As System.Windows.Forms.Label
End Class
