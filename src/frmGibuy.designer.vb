<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGibuy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGibuy))
        Me.btnBitul = New System.Windows.Forms.Button
        Me.fbdGibuy = New System.Windows.Forms.FolderBrowserDialog
        Me.txtDirectoryDestination = New System.Windows.Forms.TextBox
        Me.btnDirectoryChoose = New System.Windows.Forms.Button
        Me.btnGibuy = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnBitul
        '
        Me.btnBitul.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBitul.BackColor = System.Drawing.Color.Transparent
        Me.btnBitul.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnBitul.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBitul.FlatAppearance.BorderSize = 0
        Me.btnBitul.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBitul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBitul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBitul.ForeColor = System.Drawing.Color.Lavender
        Me.btnBitul.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBitul.Location = New System.Drawing.Point(12, 270)
        Me.btnBitul.Name = "btnBitul"
        Me.btnBitul.Size = New System.Drawing.Size(53, 72)
        Me.btnBitul.TabIndex = 344
        Me.btnBitul.Text = "ביטול"
        Me.btnBitul.UseVisualStyleBackColor = False
        '
        'txtDirectoryDestination
        '
        Me.txtDirectoryDestination.Location = New System.Drawing.Point(41, 65)
        Me.txtDirectoryDestination.Name = "txtDirectoryDestination"
        Me.txtDirectoryDestination.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDirectoryDestination.Size = New System.Drawing.Size(293, 20)
        Me.txtDirectoryDestination.TabIndex = 346
        '
        'btnDirectoryChoose
        '
        Me.btnDirectoryChoose.Location = New System.Drawing.Point(41, 31)
        Me.btnDirectoryChoose.Name = "btnDirectoryChoose"
        Me.btnDirectoryChoose.Size = New System.Drawing.Size(293, 28)
        Me.btnDirectoryChoose.TabIndex = 347
        Me.btnDirectoryChoose.Text = "לחץ כאן לבחירת תיקיית יעד לביצוע הגיבוי"
        Me.btnDirectoryChoose.UseVisualStyleBackColor = True
        '
        'btnGibuy
        '
        Me.btnGibuy.BackgroundImage = My.Resources.Resources.Backup_restore_32
        Me.btnGibuy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnGibuy.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGibuy.Location = New System.Drawing.Point(116, 127)
        Me.btnGibuy.Name = "btnGibuy"
        Me.btnGibuy.Size = New System.Drawing.Size(148, 81)
        Me.btnGibuy.TabIndex = 348
        Me.btnGibuy.Text = "לחץ כאן לביצוע הגיבוי"
        Me.btnGibuy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGibuy.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(337, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 349
        Me.Label1.Text = "תיקיית יעד לגיבוי:"
        '
        'frmGibuy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.frmBackRnd1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(461, 354)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnGibuy)
        Me.Controls.Add(Me.btnDirectoryChoose)
        Me.Controls.Add(Me.txtDirectoryDestination)
        Me.Controls.Add(Me.btnBitul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGibuy"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "גיבוי נתונים"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBitul As System.Windows.Forms.Button
    Friend WithEvents fbdGibuy As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtDirectoryDestination As System.Windows.Forms.TextBox
    Friend WithEvents btnDirectoryChoose As System.Windows.Forms.Button
    Friend WithEvents btnGibuy As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
