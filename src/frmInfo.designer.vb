Imports System.Windows.Forms

Partial Public Class frmInfo
  Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します

    End Sub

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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSellerID As System.Windows.Forms.TextBox
    Friend WithEvents txtAmazonID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtComment As System.Windows.Forms.RichTextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnReserve As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoHypen As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNoHyphen As System.Windows.Forms.RadioButton
    Friend WithEvents cmbCondition As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOverSea As System.Windows.Forms.ComboBox
    Friend WithEvents btnAmazonTest As System.Windows.Forms.Button
    Friend WithEvents txtPassword As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnVersion As System.Windows.Forms.Button
    '注: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfo))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSellerID = New System.Windows.Forms.TextBox
        Me.txtAmazonID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.RichTextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnReserve = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdoNoHyphen = New System.Windows.Forms.RadioButton
        Me.rdoHypen = New System.Windows.Forms.RadioButton
        Me.cmbCondition = New System.Windows.Forms.ComboBox
        Me.cmbOverSea = New System.Windows.Forms.ComboBox
        Me.btnAmazonTest = New System.Windows.Forms.Button
        Me.btnVersion = New System.Windows.Forms.Button
        Me.txtPassword = New System.Windows.Forms.MaskedTextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "セラーID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellerID
        '
        Me.txtSellerID.Location = New System.Drawing.Point(136, 16)
        Me.txtSellerID.Name = "txtSellerID"
        Me.txtSellerID.Size = New System.Drawing.Size(192, 19)
        Me.txtSellerID.TabIndex = 1
        '
        'txtAmazonID
        '
        Me.txtAmazonID.Location = New System.Drawing.Point(136, 48)
        Me.txtAmazonID.Name = "txtAmazonID"
        Me.txtAmazonID.Size = New System.Drawing.Size(192, 19)
        Me.txtAmazonID.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Amazon登録　Eメールアドレス"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Amazonパスワード"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "コンディション（既定）"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "海外発送（既定）"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 40)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "コメント定型文 （２５０字以内）"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(136, 176)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(480, 104)
        Me.txtComment.TabIndex = 12
        Me.txtComment.Text = "RichTextBox1"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(464, 296)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 24)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "キャンセル"
        '
        'btnReserve
        '
        Me.btnReserve.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReserve.Location = New System.Drawing.Point(544, 296)
        Me.btnReserve.Name = "btnReserve"
        Me.btnReserve.Size = New System.Drawing.Size(72, 24)
        Me.btnReserve.TabIndex = 14
        Me.btnReserve.Text = "保存"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoNoHyphen)
        Me.GroupBox1.Controls.Add(Me.rdoHypen)
        Me.GroupBox1.Location = New System.Drawing.Point(336, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 96)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SKU形式"
        '
        'rdoNoHyphen
        '
        Me.rdoNoHyphen.Location = New System.Drawing.Point(16, 48)
        Me.rdoNoHyphen.Name = "rdoNoHyphen"
        Me.rdoNoHyphen.Size = New System.Drawing.Size(104, 24)
        Me.rdoNoHyphen.TabIndex = 1
        Me.rdoNoHyphen.Text = "区切りなし"
        '
        'rdoHypen
        '
        Me.rdoHypen.Checked = True
        Me.rdoHypen.Location = New System.Drawing.Point(16, 16)
        Me.rdoHypen.Name = "rdoHypen"
        Me.rdoHypen.Size = New System.Drawing.Size(256, 24)
        Me.rdoHypen.TabIndex = 0
        Me.rdoHypen.TabStop = True
        Me.rdoHypen.Text = "ハイフン区切り（○○○○○○○○－○○○）"
        '
        'cmbCondition
        '
        Me.cmbCondition.Items.AddRange(New Object() {"1 ユーズド商品 - ほぼ新品 ", "2 ユーズド商品 - 非常に良い ", "3 ユーズド商品 - 良い ", "4 ユーズド商品 - 可 ", "5 コレクター商品 - ほぼ新品 ", "6 コレクター商品 - 非常に良い ", "7 コレクター商品 - 良い ", "8 コレクター商品 - 可 ", "10 再生品", "11 新品 "})
        Me.cmbCondition.Location = New System.Drawing.Point(136, 112)
        Me.cmbCondition.Name = "cmbCondition"
        Me.cmbCondition.Size = New System.Drawing.Size(192, 20)
        Me.cmbCondition.TabIndex = 16
        '
        'cmbOverSea
        '
        Me.cmbOverSea.Items.AddRange(New Object() {"１１　国内発送のみ配送可", "１２　アジア全域に配送可", "１３　アジア、北米、ヨーロッパ全域に配送可", "１４　海外全域に配送可"})
        Me.cmbOverSea.Location = New System.Drawing.Point(136, 144)
        Me.cmbOverSea.Name = "cmbOverSea"
        Me.cmbOverSea.Size = New System.Drawing.Size(192, 20)
        Me.cmbOverSea.TabIndex = 17
        '
        'btnAmazonTest
        '
        Me.btnAmazonTest.Location = New System.Drawing.Point(336, 16)
        Me.btnAmazonTest.Name = "btnAmazonTest"
        Me.btnAmazonTest.Size = New System.Drawing.Size(120, 24)
        Me.btnAmazonTest.TabIndex = 18
        Me.btnAmazonTest.Text = "Amazon接続確認"
        '
        'btnVersion
        '
        Me.btnVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVersion.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnVersion.Location = New System.Drawing.Point(16, 296)
        Me.btnVersion.Name = "btnVersion"
        Me.btnVersion.Size = New System.Drawing.Size(88, 24)
        Me.btnVersion.TabIndex = 19
        Me.btnVersion.Text = "バージョン情報"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(136, 80)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(192, 19)
        Me.txtPassword.TabIndex = 20
        '
        'frmInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(624, 326)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.btnVersion)
        Me.Controls.Add(Me.btnAmazonTest)
        Me.Controls.Add(Me.cmbOverSea)
        Me.Controls.Add(Me.cmbCondition)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnReserve)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtAmazonID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSellerID)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInfo"
        Me.Text = "出品君 【情報登録】"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
