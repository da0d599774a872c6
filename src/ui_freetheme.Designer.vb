<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ui_freetheme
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ui_freetheme))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.mbtn_download = New System.Windows.Forms.Label()
        Me.windexit = New System.Windows.Forms.PictureBox()
        Me.themename = New System.Windows.Forms.RichTextBox()
        Me.themelink = New System.Windows.Forms.RichTextBox()
        Me.originallink = New System.Windows.Forms.TextBox()
        CType(Me.windexit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PES-ID UI Themes"
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.White
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 27
        Me.ListBox1.Location = New System.Drawing.Point(15, 61)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(281, 299)
        Me.ListBox1.TabIndex = 1
        '
        'mbtn_download
        '
        Me.mbtn_download.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_download.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_download.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_download.Location = New System.Drawing.Point(41, 383)
        Me.mbtn_download.Name = "mbtn_download"
        Me.mbtn_download.Size = New System.Drawing.Size(230, 40)
        Me.mbtn_download.TabIndex = 2
        Me.mbtn_download.Text = "DOWNLOAD"
        Me.mbtn_download.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'windexit
        '
        Me.windexit.BackColor = System.Drawing.Color.Transparent
        Me.windexit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.windexit.Image = My.Resources.Resources.wind_close
        Me.windexit.Location = New System.Drawing.Point(267, 9)
        Me.windexit.Name = "windexit"
        Me.windexit.Size = New System.Drawing.Size(32, 32)
        Me.windexit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.windexit.TabIndex = 12
        Me.windexit.TabStop = False
        '
        'themename
        '
        Me.themename.Location = New System.Drawing.Point(301, 61)
        Me.themename.Name = "themename"
        Me.themename.Size = New System.Drawing.Size(237, 96)
        Me.themename.TabIndex = 13
        Me.themename.Text = ""
        Me.themename.Visible = False
        '
        'themelink
        '
        Me.themelink.Location = New System.Drawing.Point(301, 163)
        Me.themelink.Name = "themelink"
        Me.themelink.Size = New System.Drawing.Size(237, 96)
        Me.themelink.TabIndex = 14
        Me.themelink.Text = ""
        Me.themelink.Visible = False
        '
        'originallink
        '
        Me.originallink.Location = New System.Drawing.Point(301, 265)
        Me.originallink.Name = "originallink"
        Me.originallink.Size = New System.Drawing.Size(237, 26)
        Me.originallink.TabIndex = 15
        Me.originallink.Visible = False
        '
        'ui_freetheme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(311, 451)
        Me.Controls.Add(Me.originallink)
        Me.Controls.Add(Me.themelink)
        Me.Controls.Add(Me.themename)
        Me.Controls.Add(Me.windexit)
        Me.Controls.Add(Me.mbtn_download)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ui_freetheme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Theme Downloads"
        CType(Me.windexit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents mbtn_download As System.Windows.Forms.Label
    Friend WithEvents windexit As System.Windows.Forms.PictureBox
    Friend WithEvents themename As System.Windows.Forms.RichTextBox
    Friend WithEvents themelink As System.Windows.Forms.RichTextBox
    Friend WithEvents originallink As System.Windows.Forms.TextBox
End Class
