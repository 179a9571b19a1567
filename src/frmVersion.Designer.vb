Partial Class frmVersion
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Friend WithEvents pcbJalnenex As System.Windows.Forms.PictureBox
    Friend WithEvents lblSoftName As System.Windows.Forms.Label
    Friend WithEvents lblSite As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grpVersion As System.Windows.Forms.GroupBox
    Friend WithEvents lblStandard As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtURL As System.Windows.Forms.LinkLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVersion))
        Me.pcbJalnenex = New System.Windows.Forms.PictureBox()
        Me.lblSoftName = New System.Windows.Forms.Label()
        Me.lblStandard = New System.Windows.Forms.Label()
        Me.lblSite = New System.Windows.Forms.Label()
        Me.txtURL = New System.Windows.Forms.LinkLabel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grpVersion = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.pcbJalnenex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVersion.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbJalnenex
        '
        Me.pcbJalnenex.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbJalnenex.Image = CType(resources.GetObject("pcbJalnenex.Image"), System.Drawing.Image)
        Me.pcbJalnenex.Location = New System.Drawing.Point(16, 32)
        Me.pcbJalnenex.Name = "pcbJalnenex"
        Me.pcbJalnenex.Size = New System.Drawing.Size(48, 48)
        Me.pcbJalnenex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbJalnenex.TabIndex = 0
        Me.pcbJalnenex.TabStop = False
        '
        'lblSoftName
        '
        Me.lblSoftName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSoftName.Location = New System.Drawing.Point(85, 24)
        Me.lblSoftName.Name = "lblSoftName"
        Me.lblSoftName.Size = New System.Drawing.Size(280, 32)
        Me.lblSoftName.TabIndex = 1
        Me.lblSoftName.Text = "出品君 Ver 10.01.08"
        '
        'lblStandard
        '
        Me.lblStandard.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStandard.Location = New System.Drawing.Point(85, 64)
        Me.lblStandard.Name = "lblStandard"
        Me.lblStandard.Size = New System.Drawing.Size(260, 23)
        Me.lblStandard.TabIndex = 2
        Me.lblStandard.Text = "Powered By JALNENEX"
        '
        'lblSite
        '
        Me.lblSite.Location = New System.Drawing.Point(85, 96)
        Me.lblSite.Name = "lblSite"
        Me.lblSite.Size = New System.Drawing.Size(100, 16)
        Me.lblSite.TabIndex = 3
        Me.lblSite.Text = "Official Site"
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(197, 96)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(148, 23)
        Me.txtURL.TabIndex = 4
        Me.txtURL.TabStop = True
        Me.txtURL.Text = "http://www.jalnenex.jp/"
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Location = New System.Drawing.Point(350, 145)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "閉じる"
        '
        'grpVersion
        '
        Me.grpVersion.Controls.Add(Me.pcbJalnenex)
        Me.grpVersion.Controls.Add(Me.lblSoftName)
        Me.grpVersion.Controls.Add(Me.lblStandard)
        Me.grpVersion.Controls.Add(Me.txtURL)
        Me.grpVersion.Controls.Add(Me.lblSite)
        Me.grpVersion.Location = New System.Drawing.Point(8, 0)
        Me.grpVersion.Name = "grpVersion"
        Me.grpVersion.Size = New System.Drawing.Size(417, 128)
        Me.grpVersion.TabIndex = 7
        Me.grpVersion.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 32)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "JALNENEX(bravario）は、アマゾンを利用して商売をする人たちを強力に支援するソフトウェアです。"
        '
        'frmVersion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(438, 175)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grpVersion)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVersion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "出品君 【バージョン情報】"
        CType(Me.pcbJalnenex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVersion.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
