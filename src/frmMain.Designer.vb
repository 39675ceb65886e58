<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.wbrInternet = New System.Windows.Forms.WebBrowser()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.btnClearForm = New System.Windows.Forms.Button()
        Me.btnDeleteMessage = New System.Windows.Forms.Button()
        Me.btnAddNewMessage = New System.Windows.Forms.Button()
        Me.btnUpdateMessage = New System.Windows.Forms.Button()
        Me.btnSaveNewMessage = New System.Windows.Forms.Button()
        Me.btnMessageCopy = New System.Windows.Forms.Button()
        Me.btnSubjectCopy = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.txtMessageId = New System.Windows.Forms.TextBox()
        Me.prgInternet = New System.Windows.Forms.ProgressBar()
        Me.txtWebUrl = New System.Windows.Forms.TextBox()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.lblKoteret = New System.Windows.Forms.Label()
        Me.btnSismaUpdate = New System.Windows.Forms.Button()
        Me.btnGibuy = New System.Windows.Forms.Button()
        Me.btnVideo = New System.Windows.Forms.Button()
        Me.btnPayForTochna = New System.Windows.Forms.Button()
        Me.btnSoftwareActivate = New System.Windows.Forms.Button()
        Me.btnBlueSqr = New System.Windows.Forms.Button()
        Me.btnRemote = New System.Windows.Forms.Button()
        Me.btnGreenSqr = New System.Windows.Forms.Button()
        Me.btnEmail = New System.Windows.Forms.Button()
        Me.btnContact = New System.Windows.Forms.Button()
        Me.tlpPticha = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpStatus = New System.Windows.Forms.TableLayoutPanel()
        Me.lblStatusTochna = New System.Windows.Forms.Label()
        Me.lblSochenOrStatus = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.prgYamimLeft = New System.Windows.Forms.ProgressBar()
        Me.lblSoftwareVersion = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnShadregNow = New System.Windows.Forms.Button()
        Me.lblNoNeedUpdate = New System.Windows.Forms.Label()
        Me.lblSoftwareVersionLast = New System.Windows.Forms.Label()
        Me.txtMessages = New System.Windows.Forms.TextBox()
        Me.tlpWebBrowser = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpSubjects = New System.Windows.Forms.TableLayoutPanel()
        Me.dtgSubjects = New System.Windows.Forms.DataGridView()
        Me.tlpMessage = New System.Windows.Forms.TableLayoutPanel()
        Me.btnKishurSeretCopy = New System.Windows.Forms.Button()
        Me.btnKishurSeretHatzeg = New System.Windows.Forms.Button()
        Me.txtKishurSeret = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMessageBody = New System.Windows.Forms.TextBox()
        Me.txtMilotMafteach = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnKishurPicCopy = New System.Windows.Forms.Button()
        Me.btnKishurCopy = New System.Windows.Forms.Button()
        Me.btnKishurPicHatzeg = New System.Windows.Forms.Button()
        Me.btnKishurHatzeg = New System.Windows.Forms.Button()
        Me.txtKishurPic = New System.Windows.Forms.TextBox()
        Me.txtKishur = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnMilotMafteachCopy = New System.Windows.Forms.Button()
        Me.tlpMain.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.tlpPticha.SuspendLayout()
        Me.tlpStatus.SuspendLayout()
        Me.tlpWebBrowser.SuspendLayout()
        Me.tlpSubjects.SuspendLayout()
        CType(Me.dtgSubjects, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpMessage.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSearch
        '
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.Location = New System.Drawing.Point(107, 3)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(130, 20)
        Me.txtSearch.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(243, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 30)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "הקלד טקסט לחיפוש:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'wbrInternet
        '
        Me.tlpWebBrowser.SetColumnSpan(Me.wbrInternet, 3)
        Me.wbrInternet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrInternet.Location = New System.Drawing.Point(3, 33)
        Me.wbrInternet.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrInternet.Name = "wbrInternet"
        Me.wbrInternet.ScriptErrorsSuppressed = True
        Me.wbrInternet.Size = New System.Drawing.Size(980, 196)
        Me.wbrInternet.TabIndex = 172
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAll.Location = New System.Drawing.Point(3, 3)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(98, 24)
        Me.chkAll.TabIndex = 176
        Me.chkAll.Text = "הצג הכל"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'btnClearForm
        '
        Me.btnClearForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClearForm.Location = New System.Drawing.Point(3, 3)
        Me.btnClearForm.Name = "btnClearForm"
        Me.btnClearForm.Size = New System.Drawing.Size(83, 19)
        Me.btnClearForm.TabIndex = 51
        Me.btnClearForm.Text = "נקה טופס"
        Me.btnClearForm.UseVisualStyleBackColor = True
        '
        'btnDeleteMessage
        '
        Me.btnDeleteMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteMessage.Location = New System.Drawing.Point(3, 178)
        Me.btnDeleteMessage.Name = "btnDeleteMessage"
        Me.tlpMessage.SetRowSpan(Me.btnDeleteMessage, 2)
        Me.btnDeleteMessage.Size = New System.Drawing.Size(83, 51)
        Me.btnDeleteMessage.TabIndex = 50
        Me.btnDeleteMessage.Text = "מחק הודעה קיימת"
        Me.btnDeleteMessage.UseVisualStyleBackColor = True
        '
        'btnAddNewMessage
        '
        Me.btnAddNewMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddNewMessage.Location = New System.Drawing.Point(3, 28)
        Me.btnAddNewMessage.Name = "btnAddNewMessage"
        Me.tlpMessage.SetRowSpan(Me.btnAddNewMessage, 2)
        Me.btnAddNewMessage.Size = New System.Drawing.Size(83, 44)
        Me.btnAddNewMessage.TabIndex = 49
        Me.btnAddNewMessage.Text = "הוסף הודעה חדשה"
        Me.btnAddNewMessage.UseVisualStyleBackColor = True
        '
        'btnUpdateMessage
        '
        Me.btnUpdateMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateMessage.Location = New System.Drawing.Point(3, 128)
        Me.btnUpdateMessage.Name = "btnUpdateMessage"
        Me.tlpMessage.SetRowSpan(Me.btnUpdateMessage, 2)
        Me.btnUpdateMessage.Size = New System.Drawing.Size(83, 44)
        Me.btnUpdateMessage.TabIndex = 48
        Me.btnUpdateMessage.Text = "עדכן פרטי הודעה"
        Me.btnUpdateMessage.UseVisualStyleBackColor = True
        '
        'btnSaveNewMessage
        '
        Me.btnSaveNewMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveNewMessage.Enabled = False
        Me.btnSaveNewMessage.Location = New System.Drawing.Point(3, 78)
        Me.btnSaveNewMessage.Name = "btnSaveNewMessage"
        Me.tlpMessage.SetRowSpan(Me.btnSaveNewMessage, 2)
        Me.btnSaveNewMessage.Size = New System.Drawing.Size(83, 44)
        Me.btnSaveNewMessage.TabIndex = 47
        Me.btnSaveNewMessage.Text = "שמור הודעה חדשה"
        Me.btnSaveNewMessage.UseVisualStyleBackColor = True
        '
        'btnMessageCopy
        '
        Me.btnMessageCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMessageCopy.Location = New System.Drawing.Point(92, 53)
        Me.btnMessageCopy.Name = "btnMessageCopy"
        Me.btnMessageCopy.Size = New System.Drawing.Size(46, 19)
        Me.btnMessageCopy.TabIndex = 46
        Me.btnMessageCopy.Text = "העתק"
        Me.btnMessageCopy.UseVisualStyleBackColor = True
        '
        'btnSubjectCopy
        '
        Me.btnSubjectCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSubjectCopy.Location = New System.Drawing.Point(92, 3)
        Me.btnSubjectCopy.Name = "btnSubjectCopy"
        Me.btnSubjectCopy.Size = New System.Drawing.Size(46, 19)
        Me.btnSubjectCopy.TabIndex = 45
        Me.btnSubjectCopy.Text = "העתק"
        Me.btnSubjectCopy.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(552, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 25)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "נושא הודעה:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(552, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 25)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "תוכן הודעה:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSubject
        '
        Me.tlpMessage.SetColumnSpan(Me.txtSubject, 4)
        Me.txtSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSubject.Location = New System.Drawing.Point(144, 3)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(402, 20)
        Me.txtSubject.TabIndex = 34
        '
        'txtMessageId
        '
        Me.txtMessageId.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessageId.Location = New System.Drawing.Point(552, 53)
        Me.txtMessageId.Name = "txtMessageId"
        Me.txtMessageId.Size = New System.Drawing.Size(31, 20)
        Me.txtMessageId.TabIndex = 33
        Me.txtMessageId.Visible = False
        '
        'prgInternet
        '
        Me.prgInternet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prgInternet.Location = New System.Drawing.Point(743, 3)
        Me.prgInternet.Name = "prgInternet"
        Me.prgInternet.Size = New System.Drawing.Size(240, 24)
        Me.prgInternet.TabIndex = 185
        '
        'txtWebUrl
        '
        Me.tlpWebBrowser.SetColumnSpan(Me.txtWebUrl, 2)
        Me.txtWebUrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWebUrl.Enabled = False
        Me.txtWebUrl.Location = New System.Drawing.Point(3, 3)
        Me.txtWebUrl.Name = "txtWebUrl"
        Me.txtWebUrl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWebUrl.Size = New System.Drawing.Size(734, 20)
        Me.txtWebUrl.TabIndex = 180
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpMain.Controls.Add(Me.tlpButtons, 0, 0)
        Me.tlpMain.Controls.Add(Me.tlpPticha, 0, 3)
        Me.tlpMain.Controls.Add(Me.tlpWebBrowser, 0, 2)
        Me.tlpMain.Controls.Add(Me.tlpSubjects, 1, 1)
        Me.tlpMain.Controls.Add(Me.tlpMessage, 0, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(992, 666)
        Me.tlpMain.TabIndex = 183
        '
        'tlpButtons
        '
        Me.tlpButtons.BackColor = System.Drawing.Color.Transparent
        Me.tlpButtons.BackgroundImage = My.Resources.Resources.TachtonBar
        Me.tlpButtons.ColumnCount = 10
        Me.tlpMain.SetColumnSpan(Me.tlpButtons, 2)
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpButtons.Controls.Add(Me.lblKoteret, 0, 0)
        Me.tlpButtons.Controls.Add(Me.btnSismaUpdate, 1, 1)
        Me.tlpButtons.Controls.Add(Me.btnGibuy, 2, 1)
        Me.tlpButtons.Controls.Add(Me.btnVideo, 3, 1)
        Me.tlpButtons.Controls.Add(Me.btnPayForTochna, 5, 1)
        Me.tlpButtons.Controls.Add(Me.btnSoftwareActivate, 6, 1)
        Me.tlpButtons.Controls.Add(Me.btnBlueSqr, 0, 1)
        Me.tlpButtons.Controls.Add(Me.btnRemote, 4, 1)
        Me.tlpButtons.Controls.Add(Me.btnGreenSqr, 9, 1)
        Me.tlpButtons.Controls.Add(Me.btnEmail, 7, 1)
        Me.tlpButtons.Controls.Add(Me.btnContact, 8, 1)
        Me.tlpButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpButtons.Location = New System.Drawing.Point(3, 3)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 2
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpButtons.Size = New System.Drawing.Size(986, 94)
        Me.tlpButtons.TabIndex = 184
        '
        'lblKoteret
        '
        Me.lblKoteret.AutoSize = True
        Me.tlpButtons.SetColumnSpan(Me.lblKoteret, 10)
        Me.lblKoteret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKoteret.Font = New System.Drawing.Font("Miriam Fixed", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblKoteret.ForeColor = System.Drawing.Color.LightCyan
        Me.lblKoteret.Location = New System.Drawing.Point(3, 0)
        Me.lblKoteret.Name = "lblKoteret"
        Me.lblKoteret.Size = New System.Drawing.Size(980, 28)
        Me.lblKoteret.TabIndex = 222
        Me.lblKoteret.Text = "מקדם פוסט - התוכנה שתעשה לך חיים קלים"
        Me.lblKoteret.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSismaUpdate
        '
        Me.btnSismaUpdate.BackColor = System.Drawing.Color.Transparent
        Me.btnSismaUpdate.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnSismaUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSismaUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSismaUpdate.FlatAppearance.BorderSize = 0
        Me.btnSismaUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSismaUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSismaUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSismaUpdate.ForeColor = System.Drawing.Color.Lavender
        Me.btnSismaUpdate.Location = New System.Drawing.Point(793, 31)
        Me.btnSismaUpdate.Name = "btnSismaUpdate"
        Me.btnSismaUpdate.Size = New System.Drawing.Size(92, 60)
        Me.btnSismaUpdate.TabIndex = 215
        Me.btnSismaUpdate.Text = "סיסמת כניסה"
        Me.btnSismaUpdate.UseVisualStyleBackColor = False
        '
        'btnGibuy
        '
        Me.btnGibuy.BackColor = System.Drawing.Color.Transparent
        Me.btnGibuy.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnGibuy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGibuy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGibuy.FlatAppearance.BorderSize = 0
        Me.btnGibuy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGibuy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGibuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnGibuy.ForeColor = System.Drawing.Color.Lavender
        Me.btnGibuy.Location = New System.Drawing.Point(695, 31)
        Me.btnGibuy.Name = "btnGibuy"
        Me.btnGibuy.Size = New System.Drawing.Size(92, 60)
        Me.btnGibuy.TabIndex = 216
        Me.btnGibuy.Text = "גיבוי נתונים"
        Me.btnGibuy.UseVisualStyleBackColor = False
        '
        'btnVideo
        '
        Me.btnVideo.BackColor = System.Drawing.Color.Transparent
        Me.btnVideo.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnVideo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnVideo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnVideo.FlatAppearance.BorderSize = 0
        Me.btnVideo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnVideo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVideo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnVideo.ForeColor = System.Drawing.Color.Lavender
        Me.btnVideo.Location = New System.Drawing.Point(597, 31)
        Me.btnVideo.Name = "btnVideo"
        Me.btnVideo.Size = New System.Drawing.Size(92, 60)
        Me.btnVideo.TabIndex = 217
        Me.btnVideo.Text = "הדרכות וידאו"
        Me.btnVideo.UseVisualStyleBackColor = False
        '
        'btnPayForTochna
        '
        Me.btnPayForTochna.BackColor = System.Drawing.Color.Transparent
        Me.btnPayForTochna.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnPayForTochna.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPayForTochna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPayForTochna.FlatAppearance.BorderSize = 0
        Me.btnPayForTochna.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPayForTochna.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPayForTochna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnPayForTochna.ForeColor = System.Drawing.Color.Lavender
        Me.btnPayForTochna.Location = New System.Drawing.Point(401, 31)
        Me.btnPayForTochna.Name = "btnPayForTochna"
        Me.btnPayForTochna.Size = New System.Drawing.Size(92, 60)
        Me.btnPayForTochna.TabIndex = 220
        Me.btnPayForTochna.Text = "תשלום לתוכנה"
        Me.btnPayForTochna.UseVisualStyleBackColor = False
        '
        'btnSoftwareActivate
        '
        Me.btnSoftwareActivate.BackColor = System.Drawing.Color.Transparent
        Me.btnSoftwareActivate.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnSoftwareActivate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSoftwareActivate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSoftwareActivate.FlatAppearance.BorderSize = 0
        Me.btnSoftwareActivate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSoftwareActivate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoftwareActivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSoftwareActivate.ForeColor = System.Drawing.Color.Lavender
        Me.btnSoftwareActivate.Location = New System.Drawing.Point(303, 31)
        Me.btnSoftwareActivate.Name = "btnSoftwareActivate"
        Me.btnSoftwareActivate.Size = New System.Drawing.Size(92, 60)
        Me.btnSoftwareActivate.TabIndex = 221
        Me.btnSoftwareActivate.Text = "הפעלת תוכנה"
        Me.btnSoftwareActivate.UseVisualStyleBackColor = False
        '
        'btnBlueSqr
        '
        Me.btnBlueSqr.BackColor = System.Drawing.Color.Transparent
        Me.btnBlueSqr.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnBlueSqr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlueSqr.FlatAppearance.BorderSize = 0
        Me.btnBlueSqr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBlueSqr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlueSqr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBlueSqr.ForeColor = System.Drawing.Color.Lavender
        Me.btnBlueSqr.Location = New System.Drawing.Point(948, 31)
        Me.btnBlueSqr.Name = "btnBlueSqr"
        Me.btnBlueSqr.Size = New System.Drawing.Size(35, 27)
        Me.btnBlueSqr.TabIndex = 213
        Me.btnBlueSqr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBlueSqr.UseVisualStyleBackColor = False
        Me.btnBlueSqr.Visible = False
        '
        'btnRemote
        '
        Me.btnRemote.BackColor = System.Drawing.Color.Transparent
        Me.btnRemote.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnRemote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRemote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemote.FlatAppearance.BorderSize = 0
        Me.btnRemote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRemote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnRemote.ForeColor = System.Drawing.Color.Lavender
        Me.btnRemote.Location = New System.Drawing.Point(499, 31)
        Me.btnRemote.Name = "btnRemote"
        Me.btnRemote.Size = New System.Drawing.Size(92, 60)
        Me.btnRemote.TabIndex = 214
        Me.btnRemote.Text = "סיוע מרחוק"
        Me.btnRemote.UseVisualStyleBackColor = False
        '
        'btnGreenSqr
        '
        Me.btnGreenSqr.BackColor = System.Drawing.Color.Transparent
        Me.btnGreenSqr.BackgroundImage = My.Resources.Resources.box_green
        Me.btnGreenSqr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGreenSqr.FlatAppearance.BorderSize = 0
        Me.btnGreenSqr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGreenSqr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreenSqr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnGreenSqr.ForeColor = System.Drawing.Color.Lavender
        Me.btnGreenSqr.Location = New System.Drawing.Point(66, 31)
        Me.btnGreenSqr.Name = "btnGreenSqr"
        Me.btnGreenSqr.Size = New System.Drawing.Size(35, 27)
        Me.btnGreenSqr.TabIndex = 214
        Me.btnGreenSqr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGreenSqr.UseVisualStyleBackColor = False
        Me.btnGreenSqr.Visible = False
        '
        'btnEmail
        '
        Me.btnEmail.BackColor = System.Drawing.Color.Transparent
        Me.btnEmail.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEmail.FlatAppearance.BorderSize = 0
        Me.btnEmail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnEmail.ForeColor = System.Drawing.Color.Lavender
        Me.btnEmail.Location = New System.Drawing.Point(205, 31)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(92, 60)
        Me.btnEmail.TabIndex = 218
        Me.btnEmail.Text = "שלח אי-מייל"
        Me.btnEmail.UseVisualStyleBackColor = False
        '
        'btnContact
        '
        Me.btnContact.BackColor = System.Drawing.Color.Transparent
        Me.btnContact.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnContact.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnContact.FlatAppearance.BorderSize = 0
        Me.btnContact.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnContact.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnContact.ForeColor = System.Drawing.Color.Lavender
        Me.btnContact.Location = New System.Drawing.Point(107, 31)
        Me.btnContact.Name = "btnContact"
        Me.btnContact.Size = New System.Drawing.Size(92, 60)
        Me.btnContact.TabIndex = 219
        Me.btnContact.Text = "צור קשר"
        Me.btnContact.UseVisualStyleBackColor = False
        '
        'tlpPticha
        '
        Me.tlpPticha.BackColor = System.Drawing.Color.Transparent
        Me.tlpPticha.BackgroundImage = My.Resources.Resources.TachtonBar
        Me.tlpPticha.ColumnCount = 2
        Me.tlpMain.SetColumnSpan(Me.tlpPticha, 2)
        Me.tlpPticha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpPticha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpPticha.Controls.Add(Me.tlpStatus, 1, 0)
        Me.tlpPticha.Controls.Add(Me.txtMessages, 0, 0)
        Me.tlpPticha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPticha.Location = New System.Drawing.Point(3, 579)
        Me.tlpPticha.Name = "tlpPticha"
        Me.tlpPticha.RowCount = 1
        Me.tlpPticha.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPticha.Size = New System.Drawing.Size(986, 84)
        Me.tlpPticha.TabIndex = 288
        '
        'tlpStatus
        '
        Me.tlpStatus.ColumnCount = 4
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpStatus.Controls.Add(Me.lblStatusTochna, 3, 1)
        Me.tlpStatus.Controls.Add(Me.lblSochenOrStatus, 0, 2)
        Me.tlpStatus.Controls.Add(Me.Label5, 0, 0)
        Me.tlpStatus.Controls.Add(Me.Label6, 3, 0)
        Me.tlpStatus.Controls.Add(Me.prgYamimLeft, 2, 2)
        Me.tlpStatus.Controls.Add(Me.lblSoftwareVersion, 0, 1)
        Me.tlpStatus.Controls.Add(Me.Label8, 1, 0)
        Me.tlpStatus.Controls.Add(Me.btnShadregNow, 2, 1)
        Me.tlpStatus.Controls.Add(Me.lblNoNeedUpdate, 2, 0)
        Me.tlpStatus.Controls.Add(Me.lblSoftwareVersionLast, 1, 1)
        Me.tlpStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpStatus.Location = New System.Drawing.Point(3, 3)
        Me.tlpStatus.Name = "tlpStatus"
        Me.tlpStatus.RowCount = 3
        Me.tlpStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpStatus.Size = New System.Drawing.Size(685, 78)
        Me.tlpStatus.TabIndex = 289
        '
        'lblStatusTochna
        '
        Me.lblStatusTochna.AutoSize = True
        Me.lblStatusTochna.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusTochna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatusTochna.Font = New System.Drawing.Font("Narkisim", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblStatusTochna.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblStatusTochna.Location = New System.Drawing.Point(3, 26)
        Me.lblStatusTochna.Name = "lblStatusTochna"
        Me.lblStatusTochna.Size = New System.Drawing.Size(131, 26)
        Me.lblStatusTochna.TabIndex = 289
        Me.lblStatusTochna.Text = "תוכנה ברכישה"
        Me.lblStatusTochna.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSochenOrStatus
        '
        Me.lblSochenOrStatus.AutoSize = True
        Me.lblSochenOrStatus.BackColor = System.Drawing.Color.Transparent
        Me.tlpStatus.SetColumnSpan(Me.lblSochenOrStatus, 2)
        Me.lblSochenOrStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSochenOrStatus.Font = New System.Drawing.Font("Narkisim", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSochenOrStatus.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSochenOrStatus.Location = New System.Drawing.Point(414, 52)
        Me.lblSochenOrStatus.Name = "lblSochenOrStatus"
        Me.lblSochenOrStatus.Size = New System.Drawing.Size(268, 26)
        Me.lblSochenOrStatus.TabIndex = 291
        Me.lblSochenOrStatus.Text = "זמן שימוש בתוכנה. לרכישה צור קשר 050-0000001 דני"
        Me.lblSochenOrStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Narkisim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label5.Location = New System.Drawing.Point(551, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 26)
        Me.Label5.TabIndex = 283
        Me.Label5.Text = "גרסה נוכחית:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Narkisim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 26)
        Me.Label6.TabIndex = 288
        Me.Label6.Text = "סטאטוס תוכנה:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'prgYamimLeft
        '
        Me.tlpStatus.SetColumnSpan(Me.prgYamimLeft, 2)
        Me.prgYamimLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prgYamimLeft.Location = New System.Drawing.Point(3, 55)
        Me.prgYamimLeft.Name = "prgYamimLeft"
        Me.prgYamimLeft.Size = New System.Drawing.Size(405, 20)
        Me.prgYamimLeft.TabIndex = 290
        '
        'lblSoftwareVersion
        '
        Me.lblSoftwareVersion.AutoSize = True
        Me.lblSoftwareVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblSoftwareVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSoftwareVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSoftwareVersion.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSoftwareVersion.Location = New System.Drawing.Point(551, 26)
        Me.lblSoftwareVersion.Name = "lblSoftwareVersion"
        Me.lblSoftwareVersion.Size = New System.Drawing.Size(131, 26)
        Me.lblSoftwareVersion.TabIndex = 282
        Me.lblSoftwareVersion.Text = "00.00.00.00"
        Me.lblSoftwareVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Narkisim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label8.Location = New System.Drawing.Point(414, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 26)
        Me.Label8.TabIndex = 284
        Me.Label8.Text = "גרסה אחרונה:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnShadregNow
        '
        Me.btnShadregNow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShadregNow.ForeColor = System.Drawing.Color.Red
        Me.btnShadregNow.Location = New System.Drawing.Point(140, 29)
        Me.btnShadregNow.Name = "btnShadregNow"
        Me.btnShadregNow.Size = New System.Drawing.Size(268, 20)
        Me.btnShadregNow.TabIndex = 286
        Me.btnShadregNow.Text = "לחץ כאן לביצוע שדרוג"
        Me.btnShadregNow.UseVisualStyleBackColor = True
        '
        'lblNoNeedUpdate
        '
        Me.lblNoNeedUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lblNoNeedUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNoNeedUpdate.Font = New System.Drawing.Font("Narkisim", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblNoNeedUpdate.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblNoNeedUpdate.Location = New System.Drawing.Point(140, 0)
        Me.lblNoNeedUpdate.Name = "lblNoNeedUpdate"
        Me.lblNoNeedUpdate.Size = New System.Drawing.Size(268, 26)
        Me.lblNoNeedUpdate.TabIndex = 287
        Me.lblNoNeedUpdate.Text = "התוכנה מעודכנת ואין צורך בשדרוג"
        Me.lblNoNeedUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSoftwareVersionLast
        '
        Me.lblSoftwareVersionLast.AutoSize = True
        Me.lblSoftwareVersionLast.BackColor = System.Drawing.Color.Transparent
        Me.lblSoftwareVersionLast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSoftwareVersionLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSoftwareVersionLast.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSoftwareVersionLast.Location = New System.Drawing.Point(414, 26)
        Me.lblSoftwareVersionLast.Name = "lblSoftwareVersionLast"
        Me.lblSoftwareVersionLast.Size = New System.Drawing.Size(131, 26)
        Me.lblSoftwareVersionLast.TabIndex = 285
        Me.lblSoftwareVersionLast.Text = "00.00.00.00"
        Me.lblSoftwareVersionLast.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMessages
        '
        Me.txtMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessages.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtMessages.ForeColor = System.Drawing.Color.DarkRed
        Me.txtMessages.Location = New System.Drawing.Point(694, 3)
        Me.txtMessages.Multiline = True
        Me.txtMessages.Name = "txtMessages"
        Me.txtMessages.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMessages.Size = New System.Drawing.Size(289, 78)
        Me.txtMessages.TabIndex = 279
        '
        'tlpWebBrowser
        '
        Me.tlpWebBrowser.ColumnCount = 3
        Me.tlpMain.SetColumnSpan(Me.tlpWebBrowser, 2)
        Me.tlpWebBrowser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWebBrowser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpWebBrowser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWebBrowser.Controls.Add(Me.prgInternet, 0, 0)
        Me.tlpWebBrowser.Controls.Add(Me.wbrInternet, 0, 1)
        Me.tlpWebBrowser.Controls.Add(Me.txtWebUrl, 1, 0)
        Me.tlpWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpWebBrowser.Location = New System.Drawing.Point(3, 341)
        Me.tlpWebBrowser.Name = "tlpWebBrowser"
        Me.tlpWebBrowser.RowCount = 2
        Me.tlpWebBrowser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpWebBrowser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWebBrowser.Size = New System.Drawing.Size(986, 232)
        Me.tlpWebBrowser.TabIndex = 187
        '
        'tlpSubjects
        '
        Me.tlpSubjects.BackColor = System.Drawing.Color.Transparent
        Me.tlpSubjects.ColumnCount = 3
        Me.tlpSubjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpSubjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpSubjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpSubjects.Controls.Add(Me.Label7, 0, 0)
        Me.tlpSubjects.Controls.Add(Me.chkAll, 2, 0)
        Me.tlpSubjects.Controls.Add(Me.txtSearch, 1, 0)
        Me.tlpSubjects.Controls.Add(Me.dtgSubjects, 0, 1)
        Me.tlpSubjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSubjects.Location = New System.Drawing.Point(3, 103)
        Me.tlpSubjects.Name = "tlpSubjects"
        Me.tlpSubjects.RowCount = 2
        Me.tlpSubjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpSubjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSubjects.Size = New System.Drawing.Size(342, 232)
        Me.tlpSubjects.TabIndex = 187
        '
        'dtgSubjects
        '
        Me.dtgSubjects.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dtgSubjects.BackgroundColor = System.Drawing.Color.White
        Me.dtgSubjects.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpSubjects.SetColumnSpan(Me.dtgSubjects, 3)
        Me.dtgSubjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgSubjects.Location = New System.Drawing.Point(3, 33)
        Me.dtgSubjects.Name = "dtgSubjects"
        Me.dtgSubjects.Size = New System.Drawing.Size(336, 196)
        Me.dtgSubjects.TabIndex = 177
        '
        'tlpMessage
        '
        Me.tlpMessage.ColumnCount = 7
        Me.tlpMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.05107!))
        Me.tlpMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.06841!))
        Me.tlpMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.06841!))
        Me.tlpMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.06841!))
        Me.tlpMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.06841!))
        Me.tlpMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.240583!))
        Me.tlpMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.43471!))
        Me.tlpMessage.Controls.Add(Me.btnKishurSeretCopy, 5, 6)
        Me.tlpMessage.Controls.Add(Me.btnKishurSeretHatzeg, 4, 6)
        Me.tlpMessage.Controls.Add(Me.txtKishurSeret, 1, 6)
        Me.tlpMessage.Controls.Add(Me.Label4, 0, 6)
        Me.tlpMessage.Controls.Add(Me.txtMessageBody, 1, 1)
        Me.tlpMessage.Controls.Add(Me.txtMilotMafteach, 1, 7)
        Me.tlpMessage.Controls.Add(Me.Label3, 0, 7)
        Me.tlpMessage.Controls.Add(Me.btnKishurPicCopy, 5, 5)
        Me.tlpMessage.Controls.Add(Me.btnKishurCopy, 5, 4)
        Me.tlpMessage.Controls.Add(Me.btnKishurPicHatzeg, 4, 5)
        Me.tlpMessage.Controls.Add(Me.btnKishurHatzeg, 4, 4)
        Me.tlpMessage.Controls.Add(Me.txtKishurPic, 1, 5)
        Me.tlpMessage.Controls.Add(Me.txtKishur, 1, 4)
        Me.tlpMessage.Controls.Add(Me.Label2, 0, 5)
        Me.tlpMessage.Controls.Add(Me.Label1, 0, 4)
        Me.tlpMessage.Controls.Add(Me.btnDeleteMessage, 6, 7)
        Me.tlpMessage.Controls.Add(Me.btnClearForm, 6, 0)
        Me.tlpMessage.Controls.Add(Me.btnSaveNewMessage, 6, 3)
        Me.tlpMessage.Controls.Add(Me.btnAddNewMessage, 6, 1)
        Me.tlpMessage.Controls.Add(Me.Label9, 0, 0)
        Me.tlpMessage.Controls.Add(Me.btnUpdateMessage, 6, 5)
        Me.tlpMessage.Controls.Add(Me.txtSubject, 1, 0)
        Me.tlpMessage.Controls.Add(Me.Label10, 0, 1)
        Me.tlpMessage.Controls.Add(Me.txtMessageId, 0, 2)
        Me.tlpMessage.Controls.Add(Me.btnSubjectCopy, 5, 0)
        Me.tlpMessage.Controls.Add(Me.btnMessageCopy, 5, 2)
        Me.tlpMessage.Controls.Add(Me.btnMilotMafteachCopy, 5, 7)
        Me.tlpMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMessage.Location = New System.Drawing.Point(351, 103)
        Me.tlpMessage.Name = "tlpMessage"
        Me.tlpMessage.RowCount = 9
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11576!))
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11576!))
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11576!))
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11576!))
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11576!))
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11576!))
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11576!))
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11576!))
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.07393!))
        Me.tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMessage.Size = New System.Drawing.Size(638, 232)
        Me.tlpMessage.TabIndex = 187
        '
        'btnKishurSeretCopy
        '
        Me.btnKishurSeretCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKishurSeretCopy.Location = New System.Drawing.Point(92, 153)
        Me.btnKishurSeretCopy.Name = "btnKishurSeretCopy"
        Me.btnKishurSeretCopy.Size = New System.Drawing.Size(46, 19)
        Me.btnKishurSeretCopy.TabIndex = 198
        Me.btnKishurSeretCopy.Text = "העתק"
        Me.btnKishurSeretCopy.UseVisualStyleBackColor = True
        '
        'btnKishurSeretHatzeg
        '
        Me.btnKishurSeretHatzeg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKishurSeretHatzeg.Location = New System.Drawing.Point(144, 153)
        Me.btnKishurSeretHatzeg.Name = "btnKishurSeretHatzeg"
        Me.btnKishurSeretHatzeg.Size = New System.Drawing.Size(96, 19)
        Me.btnKishurSeretHatzeg.TabIndex = 197
        Me.btnKishurSeretHatzeg.Text = "תצוגה מקדימה"
        Me.btnKishurSeretHatzeg.UseVisualStyleBackColor = True
        '
        'txtKishurSeret
        '
        Me.tlpMessage.SetColumnSpan(Me.txtKishurSeret, 3)
        Me.txtKishurSeret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKishurSeret.Location = New System.Drawing.Point(246, 153)
        Me.txtKishurSeret.Name = "txtKishurSeret"
        Me.txtKishurSeret.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKishurSeret.Size = New System.Drawing.Size(300, 20)
        Me.txtKishurSeret.TabIndex = 196
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(552, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 25)
        Me.Label4.TabIndex = 195
        Me.Label4.Text = "קישור לסרטון:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMessageBody
        '
        Me.tlpMessage.SetColumnSpan(Me.txtMessageBody, 4)
        Me.txtMessageBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessageBody.Location = New System.Drawing.Point(144, 28)
        Me.txtMessageBody.Multiline = True
        Me.txtMessageBody.Name = "txtMessageBody"
        Me.tlpMessage.SetRowSpan(Me.txtMessageBody, 3)
        Me.txtMessageBody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMessageBody.Size = New System.Drawing.Size(402, 69)
        Me.txtMessageBody.TabIndex = 194
        '
        'txtMilotMafteach
        '
        Me.tlpMessage.SetColumnSpan(Me.txtMilotMafteach, 4)
        Me.txtMilotMafteach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMilotMafteach.Location = New System.Drawing.Point(144, 178)
        Me.txtMilotMafteach.Multiline = True
        Me.txtMilotMafteach.Name = "txtMilotMafteach"
        Me.tlpMessage.SetRowSpan(Me.txtMilotMafteach, 2)
        Me.txtMilotMafteach.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMilotMafteach.Size = New System.Drawing.Size(402, 51)
        Me.txtMilotMafteach.TabIndex = 188
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(552, 175)
        Me.Label3.Name = "Label3"
        Me.tlpMessage.SetRowSpan(Me.Label3, 2)
        Me.Label3.Size = New System.Drawing.Size(83, 57)
        Me.Label3.TabIndex = 188
        Me.Label3.Text = "הערות:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnKishurPicCopy
        '
        Me.btnKishurPicCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKishurPicCopy.Location = New System.Drawing.Point(92, 128)
        Me.btnKishurPicCopy.Name = "btnKishurPicCopy"
        Me.btnKishurPicCopy.Size = New System.Drawing.Size(46, 19)
        Me.btnKishurPicCopy.TabIndex = 190
        Me.btnKishurPicCopy.Text = "העתק"
        Me.btnKishurPicCopy.UseVisualStyleBackColor = True
        '
        'btnKishurCopy
        '
        Me.btnKishurCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKishurCopy.Location = New System.Drawing.Point(92, 103)
        Me.btnKishurCopy.Name = "btnKishurCopy"
        Me.btnKishurCopy.Size = New System.Drawing.Size(46, 19)
        Me.btnKishurCopy.TabIndex = 188
        Me.btnKishurCopy.Text = "העתק"
        Me.btnKishurCopy.UseVisualStyleBackColor = True
        '
        'btnKishurPicHatzeg
        '
        Me.btnKishurPicHatzeg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKishurPicHatzeg.Location = New System.Drawing.Point(144, 128)
        Me.btnKishurPicHatzeg.Name = "btnKishurPicHatzeg"
        Me.btnKishurPicHatzeg.Size = New System.Drawing.Size(96, 19)
        Me.btnKishurPicHatzeg.TabIndex = 193
        Me.btnKishurPicHatzeg.Text = "תצוגה מקדימה"
        Me.btnKishurPicHatzeg.UseVisualStyleBackColor = True
        '
        'btnKishurHatzeg
        '
        Me.btnKishurHatzeg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKishurHatzeg.Location = New System.Drawing.Point(144, 103)
        Me.btnKishurHatzeg.Name = "btnKishurHatzeg"
        Me.btnKishurHatzeg.Size = New System.Drawing.Size(96, 19)
        Me.btnKishurHatzeg.TabIndex = 189
        Me.btnKishurHatzeg.Text = "תצוגה מקדימה"
        Me.btnKishurHatzeg.UseVisualStyleBackColor = True
        '
        'txtKishurPic
        '
        Me.tlpMessage.SetColumnSpan(Me.txtKishurPic, 3)
        Me.txtKishurPic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKishurPic.Location = New System.Drawing.Point(246, 128)
        Me.txtKishurPic.Name = "txtKishurPic"
        Me.txtKishurPic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKishurPic.Size = New System.Drawing.Size(300, 20)
        Me.txtKishurPic.TabIndex = 191
        '
        'txtKishur
        '
        Me.tlpMessage.SetColumnSpan(Me.txtKishur, 3)
        Me.txtKishur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKishur.Location = New System.Drawing.Point(246, 103)
        Me.txtKishur.Name = "txtKishur"
        Me.txtKishur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKishur.Size = New System.Drawing.Size(300, 20)
        Me.txtKishur.TabIndex = 188
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(552, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 25)
        Me.Label2.TabIndex = 192
        Me.Label2.Text = "קישור לתמונה:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(552, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 25)
        Me.Label1.TabIndex = 188
        Me.Label1.Text = "קישור משוייך:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnMilotMafteachCopy
        '
        Me.btnMilotMafteachCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMilotMafteachCopy.Location = New System.Drawing.Point(92, 178)
        Me.btnMilotMafteachCopy.Name = "btnMilotMafteachCopy"
        Me.tlpMessage.SetRowSpan(Me.btnMilotMafteachCopy, 2)
        Me.btnMilotMafteachCopy.Size = New System.Drawing.Size(46, 51)
        Me.btnMilotMafteachCopy.TabIndex = 188
        Me.btnMilotMafteachCopy.Text = "העתק"
        Me.btnMilotMafteachCopy.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 666)
        Me.Controls.Add(Me.tlpMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "מקדם פוסט"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tlpMain.ResumeLayout(False)
        Me.tlpButtons.ResumeLayout(False)
        Me.tlpButtons.PerformLayout()
        Me.tlpPticha.ResumeLayout(False)
        Me.tlpPticha.PerformLayout()
        Me.tlpStatus.ResumeLayout(False)
        Me.tlpStatus.PerformLayout()
        Me.tlpWebBrowser.ResumeLayout(False)
        Me.tlpWebBrowser.PerformLayout()
        Me.tlpSubjects.ResumeLayout(False)
        Me.tlpSubjects.PerformLayout()
        CType(Me.dtgSubjects, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpMessage.ResumeLayout(False)
        Me.tlpMessage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents wbrInternet As System.Windows.Forms.WebBrowser
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtMessageId As System.Windows.Forms.TextBox
    Friend WithEvents btnClearForm As System.Windows.Forms.Button
    Friend WithEvents btnDeleteMessage As System.Windows.Forms.Button
    Friend WithEvents btnAddNewMessage As System.Windows.Forms.Button
    Friend WithEvents btnUpdateMessage As System.Windows.Forms.Button
    Friend WithEvents btnSaveNewMessage As System.Windows.Forms.Button
    Friend WithEvents btnMessageCopy As System.Windows.Forms.Button
    Friend WithEvents btnSubjectCopy As System.Windows.Forms.Button
    Friend WithEvents txtWebUrl As System.Windows.Forms.TextBox
    Friend WithEvents prgInternet As System.Windows.Forms.ProgressBar
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpMessage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtMilotMafteach As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnKishurPicCopy As System.Windows.Forms.Button
    Friend WithEvents btnKishurCopy As System.Windows.Forms.Button
    Friend WithEvents btnKishurPicHatzeg As System.Windows.Forms.Button
    Friend WithEvents btnKishurHatzeg As System.Windows.Forms.Button
    Friend WithEvents txtKishurPic As System.Windows.Forms.TextBox
    Friend WithEvents txtKishur As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMilotMafteachCopy As System.Windows.Forms.Button
    Friend WithEvents tlpSubjects As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpWebBrowser As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dtgSubjects As System.Windows.Forms.DataGridView
    Friend WithEvents txtMessageBody As System.Windows.Forms.TextBox
    Friend WithEvents btnKishurSeretCopy As System.Windows.Forms.Button
    Friend WithEvents btnKishurSeretHatzeg As System.Windows.Forms.Button
    Friend WithEvents txtKishurSeret As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tlpPticha As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpStatus As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblStatusTochna As System.Windows.Forms.Label
    Friend WithEvents lblSochenOrStatus As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents prgYamimLeft As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSoftwareVersion As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnShadregNow As System.Windows.Forms.Button
    Friend WithEvents lblNoNeedUpdate As System.Windows.Forms.Label
    Friend WithEvents lblSoftwareVersionLast As System.Windows.Forms.Label
    Friend WithEvents txtMessages As System.Windows.Forms.TextBox
    Friend WithEvents tlpButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnBlueSqr As System.Windows.Forms.Button
    Friend WithEvents btnGreenSqr As System.Windows.Forms.Button
    Friend WithEvents btnRemote As System.Windows.Forms.Button
    Friend WithEvents btnSismaUpdate As System.Windows.Forms.Button
    Friend WithEvents btnGibuy As System.Windows.Forms.Button
    Friend WithEvents btnVideo As System.Windows.Forms.Button
    Friend WithEvents btnEmail As System.Windows.Forms.Button
    Friend WithEvents btnContact As System.Windows.Forms.Button
    Friend WithEvents btnPayForTochna As System.Windows.Forms.Button
    Friend WithEvents btnSoftwareActivate As System.Windows.Forms.Button
    Friend WithEvents lblKoteret As System.Windows.Forms.Label

End Class
