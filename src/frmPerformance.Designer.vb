Partial Class frmPerformance
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents grpODP As System.Windows.Forms.GroupBox
    Friend WithEvents grpMS As System.Windows.Forms.GroupBox
    Friend WithEvents grpOra As System.Windows.Forms.GroupBox
    Friend WithEvents grpOO4O As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOpenODP As System.Windows.Forms.Button
    Friend WithEvents lblOpenODP As System.Windows.Forms.Label
    Friend WithEvents txtService As System.Windows.Forms.TextBox
    Friend WithEvents lblService As System.Windows.Forms.Label
    Friend WithEvents txtPasswd As System.Windows.Forms.TextBox
    Friend WithEvents lblPasswd As System.Windows.Forms.Label
    Friend WithEvents cmdSelODP As System.Windows.Forms.Button
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents cmdOpenOO4O As System.Windows.Forms.Button
    Friend WithEvents lblSelODP As System.Windows.Forms.Label
    Friend WithEvents lblOpenOO4O As System.Windows.Forms.Label
    Friend WithEvents txtCnt As System.Windows.Forms.TextBox
    Friend WithEvents lblCnt As System.Windows.Forms.Label
    Friend WithEvents cmdInsODP As System.Windows.Forms.Button
    Friend WithEvents lblSelOO4O As System.Windows.Forms.Label
    Friend WithEvents cmdSelOO4O As System.Windows.Forms.Button
    Friend WithEvents lblInsOO4O As System.Windows.Forms.Label
    Friend WithEvents cmdInsOO4O As System.Windows.Forms.Button
    Friend WithEvents lblInsODP As System.Windows.Forms.Label
    Friend WithEvents lblUpdOO4O As System.Windows.Forms.Label
    Friend WithEvents cmdUpdOO4O As System.Windows.Forms.Button
    Friend WithEvents lblUpdOra As System.Windows.Forms.Label
    Friend WithEvents cmdUpdODP As System.Windows.Forms.Button
    Friend WithEvents cmdUpdOra As System.Windows.Forms.Button
    Friend WithEvents lblInsOra As System.Windows.Forms.Label
    Friend WithEvents cmdInsOra As System.Windows.Forms.Button
    Friend WithEvents lblUpdODP As System.Windows.Forms.Label
    Friend WithEvents lblSelOra As System.Windows.Forms.Label
    Friend WithEvents cmdSelOra As System.Windows.Forms.Button
    Friend WithEvents lblOpenOra As System.Windows.Forms.Label
    Friend WithEvents cmdOpenOra As System.Windows.Forms.Button
    Friend WithEvents cmdOpenMS As System.Windows.Forms.Button
    Friend WithEvents lblUpdMS As System.Windows.Forms.Label
    Friend WithEvents cmdUpdMS As System.Windows.Forms.Button
    Friend WithEvents lblOpenMS As System.Windows.Forms.Label
    Friend WithEvents lblInsMS As System.Windows.Forms.Label
    Friend WithEvents cmdInsMS As System.Windows.Forms.Button
    Friend WithEvents lblSelMS As System.Windows.Forms.Label
    Friend WithEvents cmdSelMS As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtService = New System.Windows.Forms.TextBox
        Me.lblService = New System.Windows.Forms.Label
        Me.txtPasswd = New System.Windows.Forms.TextBox
        Me.lblPasswd = New System.Windows.Forms.Label
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.lblUserID = New System.Windows.Forms.Label
        Me.grpOO4O = New System.Windows.Forms.GroupBox
        Me.lblUpdOO4O = New System.Windows.Forms.Label
        Me.cmdUpdOO4O = New System.Windows.Forms.Button
        Me.lblInsOO4O = New System.Windows.Forms.Label
        Me.cmdInsOO4O = New System.Windows.Forms.Button
        Me.lblSelOO4O = New System.Windows.Forms.Label
        Me.cmdSelOO4O = New System.Windows.Forms.Button
        Me.lblOpenOO4O = New System.Windows.Forms.Label
        Me.cmdOpenOO4O = New System.Windows.Forms.Button
        Me.grpOra = New System.Windows.Forms.GroupBox
        Me.lblUpdOra = New System.Windows.Forms.Label
        Me.cmdUpdOra = New System.Windows.Forms.Button
        Me.lblInsOra = New System.Windows.Forms.Label
        Me.cmdInsOra = New System.Windows.Forms.Button
        Me.lblSelOra = New System.Windows.Forms.Label
        Me.cmdSelOra = New System.Windows.Forms.Button
        Me.lblOpenOra = New System.Windows.Forms.Label
        Me.cmdOpenOra = New System.Windows.Forms.Button
        Me.grpMS = New System.Windows.Forms.GroupBox
        Me.lblUpdMS = New System.Windows.Forms.Label
        Me.cmdUpdMS = New System.Windows.Forms.Button
        Me.lblInsMS = New System.Windows.Forms.Label
        Me.cmdInsMS = New System.Windows.Forms.Button
        Me.lblSelMS = New System.Windows.Forms.Label
        Me.cmdSelMS = New System.Windows.Forms.Button
        Me.lblOpenMS = New System.Windows.Forms.Label
        Me.cmdOpenMS = New System.Windows.Forms.Button
        Me.grpODP = New System.Windows.Forms.GroupBox
        Me.lblUpdODP = New System.Windows.Forms.Label
        Me.cmdUpdODP = New System.Windows.Forms.Button
        Me.lblInsODP = New System.Windows.Forms.Label
        Me.cmdInsODP = New System.Windows.Forms.Button
        Me.lblSelODP = New System.Windows.Forms.Label
        Me.cmdSelODP = New System.Windows.Forms.Button
        Me.lblOpenODP = New System.Windows.Forms.Label
        Me.cmdOpenODP = New System.Windows.Forms.Button
        Me.txtCnt = New System.Windows.Forms.TextBox
        Me.lblCnt = New System.Windows.Forms.Label
        Me.grpOO4O.SuspendLayout()
        Me.grpOra.SuspendLayout()
        Me.grpMS.SuspendLayout()
        Me.grpODP.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtService
        '
        Me.txtService.Location = New System.Drawing.Point(88, 72)
        Me.txtService.Name = "txtService"
        Me.txtService.Size = New System.Drawing.Size(216, 19)
        Me.txtService.TabIndex = 5
        Me.txtService.Text = "txtService"
        '
        'lblService
        '
        Me.lblService.Location = New System.Drawing.Point(8, 72)
        Me.lblService.Name = "lblService"
        Me.lblService.Size = New System.Drawing.Size(80, 16)
        Me.lblService.TabIndex = 4
        Me.lblService.Text = "サービス(&S):"
        Me.lblService.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPasswd
        '
        Me.txtPasswd.Location = New System.Drawing.Point(88, 40)
        Me.txtPasswd.Name = "txtPasswd"
        Me.txtPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswd.Size = New System.Drawing.Size(216, 19)
        Me.txtPasswd.TabIndex = 3
        Me.txtPasswd.Text = "txtPasswd"
        '
        'lblPasswd
        '
        Me.lblPasswd.Location = New System.Drawing.Point(8, 40)
        Me.lblPasswd.Name = "lblPasswd"
        Me.lblPasswd.Size = New System.Drawing.Size(80, 16)
        Me.lblPasswd.TabIndex = 2
        Me.lblPasswd.Text = "パスワード(&P):"
        Me.lblPasswd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(88, 8)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(216, 19)
        Me.txtUserID.TabIndex = 1
        Me.txtUserID.Text = "txtUserID"
        '
        'lblUserID
        '
        Me.lblUserID.Location = New System.Drawing.Point(8, 8)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(80, 16)
        Me.lblUserID.TabIndex = 0
        Me.lblUserID.Text = "ユーザID(&U):"
        Me.lblUserID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpOO4O
        '
        Me.grpOO4O.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblUpdOO4O, Me.cmdUpdOO4O, Me.lblInsOO4O, Me.cmdInsOO4O, Me.lblSelOO4O, Me.cmdSelOO4O, Me.lblOpenOO4O, Me.cmdOpenOO4O})
        Me.grpOO4O.Location = New System.Drawing.Point(14, 105)
        Me.grpOO4O.Name = "grpOO4O"
        Me.grpOO4O.Size = New System.Drawing.Size(128, 303)
        Me.grpOO4O.TabIndex = 8
        Me.grpOO4O.TabStop = False
        Me.grpOO4O.Text = "OO4O"
        '
        'lblUpdOO4O
        '
        Me.lblUpdOO4O.Location = New System.Drawing.Point(16, 263)
        Me.lblUpdOO4O.Name = "lblUpdOO4O"
        Me.lblUpdOO4O.Size = New System.Drawing.Size(96, 16)
        Me.lblUpdOO4O.TabIndex = 7
        Me.lblUpdOO4O.Text = "更新"
        Me.lblUpdOO4O.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdUpdOO4O
        '
        Me.cmdUpdOO4O.Location = New System.Drawing.Point(16, 231)
        Me.cmdUpdOO4O.Name = "cmdUpdOO4O"
        Me.cmdUpdOO4O.Size = New System.Drawing.Size(96, 24)
        Me.cmdUpdOO4O.TabIndex = 6
        Me.cmdUpdOO4O.Text = "更新"
        '
        'lblInsOO4O
        '
        Me.lblInsOO4O.Location = New System.Drawing.Point(16, 193)
        Me.lblInsOO4O.Name = "lblInsOO4O"
        Me.lblInsOO4O.Size = New System.Drawing.Size(96, 16)
        Me.lblInsOO4O.TabIndex = 5
        Me.lblInsOO4O.Text = "挿入"
        Me.lblInsOO4O.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdInsOO4O
        '
        Me.cmdInsOO4O.Location = New System.Drawing.Point(16, 162)
        Me.cmdInsOO4O.Name = "cmdInsOO4O"
        Me.cmdInsOO4O.Size = New System.Drawing.Size(96, 24)
        Me.cmdInsOO4O.TabIndex = 4
        Me.cmdInsOO4O.Text = "挿入"
        '
        'lblSelOO4O
        '
        Me.lblSelOO4O.Location = New System.Drawing.Point(16, 125)
        Me.lblSelOO4O.Name = "lblSelOO4O"
        Me.lblSelOO4O.Size = New System.Drawing.Size(96, 16)
        Me.lblSelOO4O.TabIndex = 3
        Me.lblSelOO4O.Text = "参照"
        Me.lblSelOO4O.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSelOO4O
        '
        Me.cmdSelOO4O.Location = New System.Drawing.Point(16, 93)
        Me.cmdSelOO4O.Name = "cmdSelOO4O"
        Me.cmdSelOO4O.Size = New System.Drawing.Size(96, 24)
        Me.cmdSelOO4O.TabIndex = 2
        Me.cmdSelOO4O.Text = "参照"
        '
        'lblOpenOO4O
        '
        Me.lblOpenOO4O.Location = New System.Drawing.Point(16, 56)
        Me.lblOpenOO4O.Name = "lblOpenOO4O"
        Me.lblOpenOO4O.Size = New System.Drawing.Size(96, 16)
        Me.lblOpenOO4O.TabIndex = 1
        Me.lblOpenOO4O.Text = "接続"
        Me.lblOpenOO4O.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdOpenOO4O
        '
        Me.cmdOpenOO4O.Location = New System.Drawing.Point(16, 24)
        Me.cmdOpenOO4O.Name = "cmdOpenOO4O"
        Me.cmdOpenOO4O.Size = New System.Drawing.Size(96, 24)
        Me.cmdOpenOO4O.TabIndex = 0
        Me.cmdOpenOO4O.Text = "接続"
        '
        'grpOra
        '
        Me.grpOra.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblUpdOra, Me.cmdUpdOra, Me.lblInsOra, Me.cmdInsOra, Me.lblSelOra, Me.cmdSelOra, Me.lblOpenOra, Me.cmdOpenOra})
        Me.grpOra.Location = New System.Drawing.Point(155, 105)
        Me.grpOra.Name = "grpOra"
        Me.grpOra.Size = New System.Drawing.Size(132, 303)
        Me.grpOra.TabIndex = 9
        Me.grpOra.TabStop = False
        Me.grpOra.Text = "OLEDB.NET (Oracle)"
        '
        'lblUpdOra
        '
        Me.lblUpdOra.Location = New System.Drawing.Point(18, 263)
        Me.lblUpdOra.Name = "lblUpdOra"
        Me.lblUpdOra.Size = New System.Drawing.Size(96, 16)
        Me.lblUpdOra.TabIndex = 15
        Me.lblUpdOra.Text = "更新"
        Me.lblUpdOra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdUpdOra
        '
        Me.cmdUpdOra.Location = New System.Drawing.Point(18, 231)
        Me.cmdUpdOra.Name = "cmdUpdOra"
        Me.cmdUpdOra.Size = New System.Drawing.Size(96, 24)
        Me.cmdUpdOra.TabIndex = 14
        Me.cmdUpdOra.Tag = "OraOLEDB.Oracle"
        Me.cmdUpdOra.Text = "更新"
        '
        'lblInsOra
        '
        Me.lblInsOra.Location = New System.Drawing.Point(18, 193)
        Me.lblInsOra.Name = "lblInsOra"
        Me.lblInsOra.Size = New System.Drawing.Size(96, 16)
        Me.lblInsOra.TabIndex = 13
        Me.lblInsOra.Text = "挿入"
        Me.lblInsOra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdInsOra
        '
        Me.cmdInsOra.Location = New System.Drawing.Point(18, 162)
        Me.cmdInsOra.Name = "cmdInsOra"
        Me.cmdInsOra.Size = New System.Drawing.Size(96, 24)
        Me.cmdInsOra.TabIndex = 12
        Me.cmdInsOra.Tag = "OraOLEDB.Oracle"
        Me.cmdInsOra.Text = "挿入"
        '
        'lblSelOra
        '
        Me.lblSelOra.Location = New System.Drawing.Point(18, 125)
        Me.lblSelOra.Name = "lblSelOra"
        Me.lblSelOra.Size = New System.Drawing.Size(96, 16)
        Me.lblSelOra.TabIndex = 11
        Me.lblSelOra.Text = "参照"
        Me.lblSelOra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSelOra
        '
        Me.cmdSelOra.Location = New System.Drawing.Point(18, 93)
        Me.cmdSelOra.Name = "cmdSelOra"
        Me.cmdSelOra.Size = New System.Drawing.Size(96, 24)
        Me.cmdSelOra.TabIndex = 10
        Me.cmdSelOra.Tag = "OraOLEDB.Oracle"
        Me.cmdSelOra.Text = "参照"
        '
        'lblOpenOra
        '
        Me.lblOpenOra.Location = New System.Drawing.Point(18, 56)
        Me.lblOpenOra.Name = "lblOpenOra"
        Me.lblOpenOra.Size = New System.Drawing.Size(96, 16)
        Me.lblOpenOra.TabIndex = 9
        Me.lblOpenOra.Text = "接続"
        Me.lblOpenOra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdOpenOra
        '
        Me.cmdOpenOra.Location = New System.Drawing.Point(18, 24)
        Me.cmdOpenOra.Name = "cmdOpenOra"
        Me.cmdOpenOra.Size = New System.Drawing.Size(96, 24)
        Me.cmdOpenOra.TabIndex = 8
        Me.cmdOpenOra.Tag = "OraOLEDB.Oracle"
        Me.cmdOpenOra.Text = "接続"
        '
        'grpMS
        '
        Me.grpMS.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblUpdMS, Me.cmdUpdMS, Me.lblInsMS, Me.cmdInsMS, Me.lblSelMS, Me.cmdSelMS, Me.lblOpenMS, Me.cmdOpenMS})
        Me.grpMS.Location = New System.Drawing.Point(300, 105)
        Me.grpMS.Name = "grpMS"
        Me.grpMS.Size = New System.Drawing.Size(129, 303)
        Me.grpMS.TabIndex = 10
        Me.grpMS.TabStop = False
        Me.grpMS.Text = "OLEDB.NET (MS)"
        '
        'lblUpdMS
        '
        Me.lblUpdMS.Location = New System.Drawing.Point(16, 263)
        Me.lblUpdMS.Name = "lblUpdMS"
        Me.lblUpdMS.Size = New System.Drawing.Size(96, 16)
        Me.lblUpdMS.TabIndex = 15
        Me.lblUpdMS.Text = "更新"
        Me.lblUpdMS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdUpdMS
        '
        Me.cmdUpdMS.Location = New System.Drawing.Point(16, 231)
        Me.cmdUpdMS.Name = "cmdUpdMS"
        Me.cmdUpdMS.Size = New System.Drawing.Size(96, 24)
        Me.cmdUpdMS.TabIndex = 14
        Me.cmdUpdMS.Tag = "MSDAORA"
        Me.cmdUpdMS.Text = "更新"
        '
        'lblInsMS
        '
        Me.lblInsMS.Location = New System.Drawing.Point(16, 193)
        Me.lblInsMS.Name = "lblInsMS"
        Me.lblInsMS.Size = New System.Drawing.Size(96, 16)
        Me.lblInsMS.TabIndex = 13
        Me.lblInsMS.Text = "挿入"
        Me.lblInsMS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdInsMS
        '
        Me.cmdInsMS.Location = New System.Drawing.Point(16, 162)
        Me.cmdInsMS.Name = "cmdInsMS"
        Me.cmdInsMS.Size = New System.Drawing.Size(96, 24)
        Me.cmdInsMS.TabIndex = 12
        Me.cmdInsMS.Tag = "MSDAORA"
        Me.cmdInsMS.Text = "挿入"
        '
        'lblSelMS
        '
        Me.lblSelMS.Location = New System.Drawing.Point(16, 125)
        Me.lblSelMS.Name = "lblSelMS"
        Me.lblSelMS.Size = New System.Drawing.Size(96, 16)
        Me.lblSelMS.TabIndex = 11
        Me.lblSelMS.Text = "参照"
        Me.lblSelMS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSelMS
        '
        Me.cmdSelMS.Location = New System.Drawing.Point(16, 93)
        Me.cmdSelMS.Name = "cmdSelMS"
        Me.cmdSelMS.Size = New System.Drawing.Size(96, 24)
        Me.cmdSelMS.TabIndex = 10
        Me.cmdSelMS.Tag = "MSDAORA"
        Me.cmdSelMS.Text = "参照"
        '
        'lblOpenMS
        '
        Me.lblOpenMS.Location = New System.Drawing.Point(16, 56)
        Me.lblOpenMS.Name = "lblOpenMS"
        Me.lblOpenMS.Size = New System.Drawing.Size(96, 16)
        Me.lblOpenMS.TabIndex = 9
        Me.lblOpenMS.Text = "接続"
        Me.lblOpenMS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdOpenMS
        '
        Me.cmdOpenMS.Location = New System.Drawing.Point(16, 24)
        Me.cmdOpenMS.Name = "cmdOpenMS"
        Me.cmdOpenMS.Size = New System.Drawing.Size(96, 24)
        Me.cmdOpenMS.TabIndex = 8
        Me.cmdOpenMS.Tag = "MSDAORA"
        Me.cmdOpenMS.Text = "接続"
        '
        'grpODP
        '
        Me.grpODP.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblUpdODP, Me.cmdUpdODP, Me.lblInsODP, Me.cmdInsODP, Me.lblSelODP, Me.cmdSelODP, Me.lblOpenODP, Me.cmdOpenODP})
        Me.grpODP.Location = New System.Drawing.Point(440, 105)
        Me.grpODP.Name = "grpODP"
        Me.grpODP.Size = New System.Drawing.Size(129, 303)
        Me.grpODP.TabIndex = 11
        Me.grpODP.TabStop = False
        Me.grpODP.Text = "ODP.NET"
        '
        'lblUpdODP
        '
        Me.lblUpdODP.Location = New System.Drawing.Point(16, 263)
        Me.lblUpdODP.Name = "lblUpdODP"
        Me.lblUpdODP.Size = New System.Drawing.Size(96, 16)
        Me.lblUpdODP.TabIndex = 15
        Me.lblUpdODP.Text = "更新"
        Me.lblUpdODP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdUpdODP
        '
        Me.cmdUpdODP.Location = New System.Drawing.Point(16, 231)
        Me.cmdUpdODP.Name = "cmdUpdODP"
        Me.cmdUpdODP.Size = New System.Drawing.Size(96, 24)
        Me.cmdUpdODP.TabIndex = 14
        Me.cmdUpdODP.Text = "更新"
        '
        'lblInsODP
        '
        Me.lblInsODP.Location = New System.Drawing.Point(16, 193)
        Me.lblInsODP.Name = "lblInsODP"
        Me.lblInsODP.Size = New System.Drawing.Size(96, 16)
        Me.lblInsODP.TabIndex = 13
        Me.lblInsODP.Text = "挿入"
        Me.lblInsODP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdInsODP
        '
        Me.cmdInsODP.Location = New System.Drawing.Point(16, 162)
        Me.cmdInsODP.Name = "cmdInsODP"
        Me.cmdInsODP.Size = New System.Drawing.Size(96, 24)
        Me.cmdInsODP.TabIndex = 12
        Me.cmdInsODP.Text = "挿入"
        '
        'lblSelODP
        '
        Me.lblSelODP.Location = New System.Drawing.Point(16, 125)
        Me.lblSelODP.Name = "lblSelODP"
        Me.lblSelODP.Size = New System.Drawing.Size(96, 16)
        Me.lblSelODP.TabIndex = 11
        Me.lblSelODP.Text = "参照"
        Me.lblSelODP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSelODP
        '
        Me.cmdSelODP.Location = New System.Drawing.Point(16, 93)
        Me.cmdSelODP.Name = "cmdSelODP"
        Me.cmdSelODP.Size = New System.Drawing.Size(96, 24)
        Me.cmdSelODP.TabIndex = 10
        Me.cmdSelODP.Text = "参照"
        '
        'lblOpenODP
        '
        Me.lblOpenODP.Location = New System.Drawing.Point(16, 56)
        Me.lblOpenODP.Name = "lblOpenODP"
        Me.lblOpenODP.Size = New System.Drawing.Size(96, 16)
        Me.lblOpenODP.TabIndex = 9
        Me.lblOpenODP.Text = "接続"
        Me.lblOpenODP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdOpenODP
        '
        Me.cmdOpenODP.Location = New System.Drawing.Point(16, 24)
        Me.cmdOpenODP.Name = "cmdOpenODP"
        Me.cmdOpenODP.Size = New System.Drawing.Size(96, 24)
        Me.cmdOpenODP.TabIndex = 8
        Me.cmdOpenODP.Text = "接続"
        '
        'txtCnt
        '
        Me.txtCnt.Location = New System.Drawing.Point(408, 8)
        Me.txtCnt.Name = "txtCnt"
        Me.txtCnt.Size = New System.Drawing.Size(32, 19)
        Me.txtCnt.TabIndex = 7
        Me.txtCnt.Text = "100"
        '
        'lblCnt
        '
        Me.lblCnt.Location = New System.Drawing.Point(328, 8)
        Me.lblCnt.Name = "lblCnt"
        Me.lblCnt.Size = New System.Drawing.Size(80, 16)
        Me.lblCnt.TabIndex = 6
        Me.lblCnt.Text = "試行回数:"
        Me.lblCnt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPerformance
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(584, 422)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtCnt, Me.lblCnt, Me.grpODP, Me.grpMS, Me.grpOra, Me.grpOO4O, Me.txtService, Me.lblService, Me.txtPasswd, Me.lblPasswd, Me.txtUserID, Me.lblUserID})
        Me.Name = "frmPerformance"
        Me.Text = "Performance Check Sample"
        Me.grpOO4O.ResumeLayout(False)
        Me.grpOra.ResumeLayout(False)
        Me.grpMS.ResumeLayout(False)
        Me.grpODP.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
