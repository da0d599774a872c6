<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ui_howtosub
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.windexit = New System.Windows.Forms.PictureBox
        Me.howtopicture = New System.Windows.Forms.PictureBox
        CType(Me.windexit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.howtopicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(745, 56)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "How to Subscribe"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'windexit
        '
        Me.windexit.BackColor = System.Drawing.Color.Transparent
        Me.windexit.Image = My.Resources.Resources.wind_close
        Me.windexit.Location = New System.Drawing.Point(701, 12)
        Me.windexit.Name = "windexit"
        Me.windexit.Size = New System.Drawing.Size(32, 32)
        Me.windexit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.windexit.TabIndex = 2
        Me.windexit.TabStop = False
        '
        'howtopicture
        '
        Me.howtopicture.Image = My.Resources.Resources.howto
        Me.howtopicture.Location = New System.Drawing.Point(12, 62)
        Me.howtopicture.Name = "howtopicture"
        Me.howtopicture.Size = New System.Drawing.Size(721, 428)
        Me.howtopicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.howtopicture.TabIndex = 3
        Me.howtopicture.TabStop = False
        '
        'ui_howtosub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(745, 502)
        Me.Controls.Add(Me.windexit)
        Me.Controls.Add(Me.howtopicture)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ui_howtosub"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "How to Subscribe"
        CType(Me.windexit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.howtopicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents windexit As System.Windows.Forms.PictureBox
    Friend WithEvents howtopicture As System.Windows.Forms.PictureBox
End Class
