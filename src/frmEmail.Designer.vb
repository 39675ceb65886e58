<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmail))
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSenderEmail = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSismaEmail = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.tlpEmail = New System.Windows.Forms.TableLayoutPanel()
        Me.chkRememberMe = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnBitul = New System.Windows.Forms.Button()
        Me.tlpEmail.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(406, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(118, 26)
        Me.Label27.TabIndex = 296
        Me.Label27.Text = "דוא""ל של השולח:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.Location = New System.Drawing.Point(216, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(184, 26)
        Me.Label2.TabIndex = 297
        Me.Label2.Text = "@gmail.com"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSenderEmail
        '
        Me.txtSenderEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtSenderEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSenderEmail.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtSenderEmail.Location = New System.Drawing.Point(3, 3)
        Me.txtSenderEmail.Name = "txtSenderEmail"
        Me.txtSenderEmail.Size = New System.Drawing.Size(207, 20)
        Me.txtSenderEmail.TabIndex = 298
        Me.txtSenderEmail.Text = "username"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(406, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 26)
        Me.Label3.TabIndex = 299
        Me.Label3.Text = "סיסמת דוא""ל:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSismaEmail
        '
        Me.txtSismaEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSismaEmail.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtSismaEmail.Location = New System.Drawing.Point(216, 29)
        Me.txtSismaEmail.Name = "txtSismaEmail"
        Me.txtSismaEmail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSismaEmail.Size = New System.Drawing.Size(184, 20)
        Me.txtSismaEmail.TabIndex = 300
        Me.txtSismaEmail.Text = "1234"
        Me.txtSismaEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(406, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 13)
        Me.Label4.TabIndex = 301
        Me.Label4.Text = "שלח אל:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTo
        '
        Me.txtTo.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.tlpEmail.SetColumnSpan(Me.txtTo, 2)
        Me.txtTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTo.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtTo.Location = New System.Drawing.Point(3, 55)
        Me.txtTo.Multiline = True
        Me.txtTo.Name = "txtTo"
        Me.tlpEmail.SetRowSpan(Me.txtTo, 2)
        Me.txtTo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTo.Size = New System.Drawing.Size(397, 47)
        Me.txtTo.TabIndex = 302
        Me.txtTo.Text = "recipient@walla.com"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(406, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 26)
        Me.Label5.TabIndex = 303
        Me.Label5.Text = "נושא:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSubject
        '
        Me.tlpEmail.SetColumnSpan(Me.txtSubject, 2)
        Me.txtSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSubject.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtSubject.Location = New System.Drawing.Point(3, 108)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(397, 20)
        Me.txtSubject.TabIndex = 304
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(406, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 286)
        Me.Label6.TabIndex = 305
        Me.Label6.Text = "תוכן הודעה:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMessage
        '
        Me.tlpEmail.SetColumnSpan(Me.txtMessage, 2)
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessage.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtMessage.Location = New System.Drawing.Point(3, 134)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(397, 280)
        Me.txtMessage.TabIndex = 306
        '
        'tlpEmail
        '
        Me.tlpEmail.BackColor = System.Drawing.Color.White
        Me.tlpEmail.ColumnCount = 3
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.61662!))
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.38338!))
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 212.0!))
        Me.tlpEmail.Controls.Add(Me.chkRememberMe, 2, 1)
        Me.tlpEmail.Controls.Add(Me.FlowLayoutPanel1, 0, 6)
        Me.tlpEmail.Controls.Add(Me.Label27, 0, 0)
        Me.tlpEmail.Controls.Add(Me.Label2, 1, 0)
        Me.tlpEmail.Controls.Add(Me.txtSenderEmail, 2, 0)
        Me.tlpEmail.Controls.Add(Me.Label3, 0, 1)
        Me.tlpEmail.Controls.Add(Me.txtSismaEmail, 1, 1)
        Me.tlpEmail.Controls.Add(Me.txtMessage, 1, 5)
        Me.tlpEmail.Controls.Add(Me.Label4, 0, 2)
        Me.tlpEmail.Controls.Add(Me.Label6, 0, 5)
        Me.tlpEmail.Controls.Add(Me.txtTo, 1, 2)
        Me.tlpEmail.Controls.Add(Me.txtSubject, 1, 4)
        Me.tlpEmail.Controls.Add(Me.Label5, 0, 4)
        Me.tlpEmail.Location = New System.Drawing.Point(12, 12)
        Me.tlpEmail.Name = "tlpEmail"
        Me.tlpEmail.RowCount = 7
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.Size = New System.Drawing.Size(527, 503)
        Me.tlpEmail.TabIndex = 336
        '
        'chkRememberMe
        '
        Me.chkRememberMe.AutoSize = True
        Me.chkRememberMe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRememberMe.Location = New System.Drawing.Point(3, 29)
        Me.chkRememberMe.Name = "chkRememberMe"
        Me.chkRememberMe.Size = New System.Drawing.Size(207, 20)
        Me.chkRememberMe.TabIndex = 339
        Me.chkRememberMe.Text = "זכור אותי במחשב זה בלבד"
        Me.chkRememberMe.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.tlpEmail.SetColumnSpan(Me.FlowLayoutPanel1, 3)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSend)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnBitul)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 420)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(521, 76)
        Me.FlowLayoutPanel1.TabIndex = 335
        '
        'btnSend
        '
        Me.btnSend.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSend.BackColor = System.Drawing.Color.Transparent
        Me.btnSend.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSend.FlatAppearance.BorderSize = 0
        Me.btnSend.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSend.ForeColor = System.Drawing.Color.Lavender
        Me.btnSend.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSend.Location = New System.Drawing.Point(465, 3)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(53, 72)
        Me.btnSend.TabIndex = 280
        Me.btnSend.Text = "שלח"
        Me.btnSend.UseVisualStyleBackColor = False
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
        Me.btnBitul.Location = New System.Drawing.Point(406, 3)
        Me.btnBitul.Name = "btnBitul"
        Me.btnBitul.Size = New System.Drawing.Size(53, 72)
        Me.btnBitul.TabIndex = 279
        Me.btnBitul.Text = "ביטול"
        Me.btnBitul.UseVisualStyleBackColor = False
        '
        'frmEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(548, 517)
        Me.Controls.Add(Me.tlpEmail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmail"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "שליחת אי-מייל"
        Me.tlpEmail.ResumeLayout(False)
        Me.tlpEmail.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSenderEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSismaEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents tlpEmail As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkRememberMe As System.Windows.Forms.CheckBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnBitul As System.Windows.Forms.Button
End Class
