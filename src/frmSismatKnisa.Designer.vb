<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSismatKnisa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSismatKnisa))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSisma = New System.Windows.Forms.TextBox()
        Me.btnKnisa = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(78, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "הקלד סיסמת כניסה:"
        '
        'txtSisma
        '
        Me.txtSisma.Location = New System.Drawing.Point(62, 60)
        Me.txtSisma.Name = "txtSisma"
        Me.txtSisma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSisma.Size = New System.Drawing.Size(138, 20)
        Me.txtSisma.TabIndex = 1
        Me.txtSisma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnKnisa
        '
        Me.btnKnisa.Location = New System.Drawing.Point(62, 90)
        Me.btnKnisa.Name = "btnKnisa"
        Me.btnKnisa.Size = New System.Drawing.Size(138, 35)
        Me.btnKnisa.TabIndex = 2
        Me.btnKnisa.Text = "כניסה"
        Me.btnKnisa.UseVisualStyleBackColor = True
        '
        'frmSismatKnisa
        '
        Me.AcceptButton = Me.btnKnisa
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(262, 160)
        Me.Controls.Add(Me.btnKnisa)
        Me.Controls.Add(Me.txtSisma)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSismatKnisa"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "כניסה לתוכנה"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSisma As System.Windows.Forms.TextBox
    Friend WithEvents btnKnisa As System.Windows.Forms.Button
End Class
