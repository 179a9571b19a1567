Partial Class frmGoodsInfo
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGoodsInfo))
        Me.grpGoodsOutline = New System.Windows.Forms.GroupBox
        Me.txtAverageRating = New System.Windows.Forms.Label
        Me.lblSellPrice = New System.Windows.Forms.Label
        Me.picBook = New System.Windows.Forms.PictureBox
        Me.txtFormattedPrice = New System.Windows.Forms.Label
        Me.lblFormattedPrice = New System.Windows.Forms.Label
        Me.txtPublicationDate = New System.Windows.Forms.Label
        Me.lblPublicationDate = New System.Windows.Forms.Label
        Me.txtSalesRank = New System.Windows.Forms.Label
        Me.lblSalesRank = New System.Windows.Forms.Label
        Me.lblNew = New System.Windows.Forms.Label
        Me.txtTotalReviews = New System.Windows.Forms.Label
        Me.txtShipStatus = New System.Windows.Forms.Label
        Me.lblShip = New System.Windows.Forms.Label
        Me.txtPublisher = New System.Windows.Forms.Label
        Me.lblPublisher = New System.Windows.Forms.Label
        Me.txtAuthor = New System.Windows.Forms.Label
        Me.lblAuthor = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.grpGoodsExhibit = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbTimeOut = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblShipComment5 = New System.Windows.Forms.TextBox
        Me.lblShipName5 = New System.Windows.Forms.TextBox
        Me.lblShipRating5 = New System.Windows.Forms.Label
        Me.lblShipCondition5 = New System.Windows.Forms.Label
        Me.lblShipPrice5 = New System.Windows.Forms.Label
        Me.lblShipComment4 = New System.Windows.Forms.TextBox
        Me.lblShipName4 = New System.Windows.Forms.TextBox
        Me.lblShipRating4 = New System.Windows.Forms.Label
        Me.lblShipCondition4 = New System.Windows.Forms.Label
        Me.lblShipPrice4 = New System.Windows.Forms.Label
        Me.lblShipComment3 = New System.Windows.Forms.TextBox
        Me.lblShipName3 = New System.Windows.Forms.TextBox
        Me.lblShipRating3 = New System.Windows.Forms.Label
        Me.lblShipCondition3 = New System.Windows.Forms.Label
        Me.lblShipPrice3 = New System.Windows.Forms.Label
        Me.lblShipComment2 = New System.Windows.Forms.TextBox
        Me.lblShipName2 = New System.Windows.Forms.TextBox
        Me.lblShipRating2 = New System.Windows.Forms.Label
        Me.lblShipCondition2 = New System.Windows.Forms.Label
        Me.lblShipPrice2 = New System.Windows.Forms.Label
        Me.lblShipComment1 = New System.Windows.Forms.TextBox
        Me.lblShipName1 = New System.Windows.Forms.TextBox
        Me.lblShipRating1 = New System.Windows.Forms.Label
        Me.lblShipCondition1 = New System.Windows.Forms.Label
        Me.lblShipPrice1 = New System.Windows.Forms.Label
        Me.lblShipComment = New System.Windows.Forms.Label
        Me.lblShipRating = New System.Windows.Forms.Label
        Me.lblShipName = New System.Windows.Forms.Label
        Me.lblShipCondition = New System.Windows.Forms.Label
        Me.lblShipPrice = New System.Windows.Forms.Label
        Me.txtASIN = New System.Windows.Forms.Label
        Me.lblLowestUsedPrice = New System.Windows.Forms.Label
        Me.txtTotalUsed = New System.Windows.Forms.Label
        Me.lblTotalUsed = New System.Windows.Forms.Label
        Me.grpGoodsRegist = New System.Windows.Forms.GroupBox
        Me.lblOverSeaDeliv = New System.Windows.Forms.Label
        Me.cmbOverSeaDeliv = New System.Windows.Forms.ComboBox
        Me.btnCommentCls = New System.Windows.Forms.Button
        Me.txtReserve = New System.Windows.Forms.TextBox
        Me.lblReserve = New System.Windows.Forms.Label
        Me.lblSKU = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.txtHelp10 = New System.Windows.Forms.TextBox
        Me.txtHelp9 = New System.Windows.Forms.TextBox
        Me.txtHelp8 = New System.Windows.Forms.TextBox
        Me.txtHelp7 = New System.Windows.Forms.TextBox
        Me.txtHelp5 = New System.Windows.Forms.TextBox
        Me.txtHelp4 = New System.Windows.Forms.TextBox
        Me.txtHelp3 = New System.Windows.Forms.TextBox
        Me.txtHelp2 = New System.Windows.Forms.TextBox
        Me.txtHelp6 = New System.Windows.Forms.TextBox
        Me.txtHelp1 = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtISBN = New System.Windows.Forms.TextBox
        Me.txtSKU = New System.Windows.Forms.TextBox
        Me.lblPrice = New System.Windows.Forms.Label
        Me.btnHelp10 = New System.Windows.Forms.Button
        Me.btnHelp9 = New System.Windows.Forms.Button
        Me.btnHelp8 = New System.Windows.Forms.Button
        Me.btnHelp7 = New System.Windows.Forms.Button
        Me.btnHelp5 = New System.Windows.Forms.Button
        Me.btnHelp4 = New System.Windows.Forms.Button
        Me.btnHelp3 = New System.Windows.Forms.Button
        Me.btnHelp2 = New System.Windows.Forms.Button
        Me.btnHelp6 = New System.Windows.Forms.Button
        Me.btnHelp1 = New System.Windows.Forms.Button
        Me.lblCommentHelp = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.cmbCondition = New System.Windows.Forms.ComboBox
        Me.lblCondition = New System.Windows.Forms.Label
        Me.lblQuantity = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.lblISBN = New System.Windows.Forms.Label
        Me.txtQuantity = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnCls = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnBatchExhibit = New System.Windows.Forms.Button
        Me.btnQuit = New System.Windows.Forms.Button
        Me.lblProcCont = New System.Windows.Forms.Label
        Me.btnAmazon = New System.Windows.Forms.Button
        Me.btnStatistics = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnEnvironment = New System.Windows.Forms.Button
        Me.grpGoodsOutline.SuspendLayout()
        CType(Me.picBook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGoodsExhibit.SuspendLayout()
        Me.grpGoodsRegist.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpGoodsOutline
        '
        Me.grpGoodsOutline.Controls.Add(Me.txtAverageRating)
        Me.grpGoodsOutline.Controls.Add(Me.lblSellPrice)
        Me.grpGoodsOutline.Controls.Add(Me.picBook)
        Me.grpGoodsOutline.Controls.Add(Me.txtFormattedPrice)
        Me.grpGoodsOutline.Controls.Add(Me.lblFormattedPrice)
        Me.grpGoodsOutline.Controls.Add(Me.txtPublicationDate)
        Me.grpGoodsOutline.Controls.Add(Me.lblPublicationDate)
        Me.grpGoodsOutline.Controls.Add(Me.txtSalesRank)
        Me.grpGoodsOutline.Controls.Add(Me.lblSalesRank)
        Me.grpGoodsOutline.Controls.Add(Me.lblNew)
        Me.grpGoodsOutline.Controls.Add(Me.txtTotalReviews)
        Me.grpGoodsOutline.Controls.Add(Me.txtShipStatus)
        Me.grpGoodsOutline.Controls.Add(Me.lblShip)
        Me.grpGoodsOutline.Controls.Add(Me.txtPublisher)
        Me.grpGoodsOutline.Controls.Add(Me.lblPublisher)
        Me.grpGoodsOutline.Controls.Add(Me.txtAuthor)
        Me.grpGoodsOutline.Controls.Add(Me.lblAuthor)
        Me.grpGoodsOutline.Controls.Add(Me.txtTitle)
        Me.grpGoodsOutline.Controls.Add(Me.lblTitle)
        Me.grpGoodsOutline.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpGoodsOutline.Location = New System.Drawing.Point(8, 0)
        Me.grpGoodsOutline.Name = "grpGoodsOutline"
        Me.grpGoodsOutline.Size = New System.Drawing.Size(824, 144)
        Me.grpGoodsOutline.TabIndex = 25
        Me.grpGoodsOutline.TabStop = False
        Me.grpGoodsOutline.Text = "  [書籍情報]  "
        '
        'txtAverageRating
        '
        Me.txtAverageRating.BackColor = System.Drawing.Color.White
        Me.txtAverageRating.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAverageRating.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAverageRating.Location = New System.Drawing.Point(560, 88)
        Me.txtAverageRating.Name = "txtAverageRating"
        Me.txtAverageRating.Size = New System.Drawing.Size(112, 23)
        Me.txtAverageRating.TabIndex = 29
        Me.txtAverageRating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSellPrice
        '
        Me.lblSellPrice.BackColor = System.Drawing.SystemColors.Control
        Me.lblSellPrice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSellPrice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSellPrice.Location = New System.Drawing.Point(488, 112)
        Me.lblSellPrice.Name = "lblSellPrice"
        Me.lblSellPrice.Size = New System.Drawing.Size(72, 23)
        Me.lblSellPrice.TabIndex = 72
        Me.lblSellPrice.Text = "レビュー数"
        Me.lblSellPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picBook
        '
        Me.picBook.Location = New System.Drawing.Point(688, 16)
        Me.picBook.Name = "picBook"
        Me.picBook.Size = New System.Drawing.Size(128, 120)
        Me.picBook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picBook.TabIndex = 69
        Me.picBook.TabStop = False
        '
        'txtFormattedPrice
        '
        Me.txtFormattedPrice.BackColor = System.Drawing.Color.White
        Me.txtFormattedPrice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFormattedPrice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFormattedPrice.Location = New System.Drawing.Point(560, 40)
        Me.txtFormattedPrice.Name = "txtFormattedPrice"
        Me.txtFormattedPrice.Size = New System.Drawing.Size(112, 23)
        Me.txtFormattedPrice.TabIndex = 27
        Me.txtFormattedPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFormattedPrice
        '
        Me.lblFormattedPrice.BackColor = System.Drawing.SystemColors.Control
        Me.lblFormattedPrice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFormattedPrice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFormattedPrice.Location = New System.Drawing.Point(488, 40)
        Me.lblFormattedPrice.Name = "lblFormattedPrice"
        Me.lblFormattedPrice.Size = New System.Drawing.Size(72, 23)
        Me.lblFormattedPrice.TabIndex = 65
        Me.lblFormattedPrice.Text = "価　　格"
        Me.lblFormattedPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPublicationDate
        '
        Me.txtPublicationDate.BackColor = System.Drawing.Color.White
        Me.txtPublicationDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPublicationDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPublicationDate.Location = New System.Drawing.Point(560, 16)
        Me.txtPublicationDate.Name = "txtPublicationDate"
        Me.txtPublicationDate.Size = New System.Drawing.Size(112, 23)
        Me.txtPublicationDate.TabIndex = 26
        Me.txtPublicationDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPublicationDate
        '
        Me.lblPublicationDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblPublicationDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPublicationDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPublicationDate.Location = New System.Drawing.Point(488, 16)
        Me.lblPublicationDate.Name = "lblPublicationDate"
        Me.lblPublicationDate.Size = New System.Drawing.Size(72, 23)
        Me.lblPublicationDate.TabIndex = 63
        Me.lblPublicationDate.Text = "発売年月"
        Me.lblPublicationDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSalesRank
        '
        Me.txtSalesRank.BackColor = System.Drawing.Color.White
        Me.txtSalesRank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSalesRank.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSalesRank.Location = New System.Drawing.Point(560, 64)
        Me.txtSalesRank.Name = "txtSalesRank"
        Me.txtSalesRank.Size = New System.Drawing.Size(112, 23)
        Me.txtSalesRank.TabIndex = 28
        Me.txtSalesRank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSalesRank
        '
        Me.lblSalesRank.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalesRank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSalesRank.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSalesRank.Location = New System.Drawing.Point(488, 64)
        Me.lblSalesRank.Name = "lblSalesRank"
        Me.lblSalesRank.Size = New System.Drawing.Size(72, 23)
        Me.lblSalesRank.TabIndex = 67
        Me.lblSalesRank.Text = "ランキング"
        Me.lblSalesRank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNew
        '
        Me.lblNew.BackColor = System.Drawing.SystemColors.Control
        Me.lblNew.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNew.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNew.Location = New System.Drawing.Point(488, 88)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.Size = New System.Drawing.Size(72, 23)
        Me.lblNew.TabIndex = 70
        Me.lblNew.Text = "おすすめ度"
        Me.lblNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTotalReviews
        '
        Me.txtTotalReviews.BackColor = System.Drawing.Color.White
        Me.txtTotalReviews.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTotalReviews.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTotalReviews.Location = New System.Drawing.Point(560, 112)
        Me.txtTotalReviews.Name = "txtTotalReviews"
        Me.txtTotalReviews.Size = New System.Drawing.Size(112, 23)
        Me.txtTotalReviews.TabIndex = 30
        Me.txtTotalReviews.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShipStatus
        '
        Me.txtShipStatus.BackColor = System.Drawing.Color.White
        Me.txtShipStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtShipStatus.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShipStatus.Location = New System.Drawing.Point(88, 112)
        Me.txtShipStatus.Name = "txtShipStatus"
        Me.txtShipStatus.Size = New System.Drawing.Size(392, 23)
        Me.txtShipStatus.TabIndex = 25
        Me.txtShipStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtShipStatus.UseMnemonic = False
        '
        'lblShip
        '
        Me.lblShip.BackColor = System.Drawing.SystemColors.Control
        Me.lblShip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShip.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShip.Location = New System.Drawing.Point(8, 112)
        Me.lblShip.Name = "lblShip"
        Me.lblShip.Size = New System.Drawing.Size(72, 23)
        Me.lblShip.TabIndex = 61
        Me.lblShip.Text = "発送状況"
        Me.lblShip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPublisher
        '
        Me.txtPublisher.BackColor = System.Drawing.Color.White
        Me.txtPublisher.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPublisher.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPublisher.Location = New System.Drawing.Point(88, 48)
        Me.txtPublisher.Name = "txtPublisher"
        Me.txtPublisher.Size = New System.Drawing.Size(392, 24)
        Me.txtPublisher.TabIndex = 23
        Me.txtPublisher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPublisher.UseMnemonic = False
        '
        'lblPublisher
        '
        Me.lblPublisher.BackColor = System.Drawing.SystemColors.Control
        Me.lblPublisher.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPublisher.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPublisher.Location = New System.Drawing.Point(8, 48)
        Me.lblPublisher.Name = "lblPublisher"
        Me.lblPublisher.Size = New System.Drawing.Size(72, 23)
        Me.lblPublisher.TabIndex = 59
        Me.lblPublisher.Text = "出 版 社"
        Me.lblPublisher.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAuthor
        '
        Me.txtAuthor.BackColor = System.Drawing.Color.White
        Me.txtAuthor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAuthor.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAuthor.Location = New System.Drawing.Point(88, 80)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.Size = New System.Drawing.Size(240, 23)
        Me.txtAuthor.TabIndex = 24
        Me.txtAuthor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAuthor.UseMnemonic = False
        '
        'lblAuthor
        '
        Me.lblAuthor.BackColor = System.Drawing.SystemColors.Control
        Me.lblAuthor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAuthor.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAuthor.Location = New System.Drawing.Point(8, 80)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(72, 23)
        Me.lblAuthor.TabIndex = 57
        Me.lblAuthor.Text = "著　　者"
        Me.lblAuthor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.White
        Me.txtTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(88, 16)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(392, 24)
        Me.txtTitle.TabIndex = 22
        Me.txtTitle.UseMnemonic = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(72, 23)
        Me.lblTitle.TabIndex = 6
        Me.lblTitle.Text = "タ イ ト ル"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpGoodsExhibit
        '
        Me.grpGoodsExhibit.Controls.Add(Me.Label3)
        Me.grpGoodsExhibit.Controls.Add(Me.cmbTimeOut)
        Me.grpGoodsExhibit.Controls.Add(Me.Label1)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipComment5)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipName5)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipRating5)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipCondition5)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipPrice5)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipComment4)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipName4)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipRating4)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipCondition4)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipPrice4)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipComment3)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipName3)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipRating3)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipCondition3)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipPrice3)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipComment2)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipName2)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipRating2)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipCondition2)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipPrice2)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipComment1)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipName1)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipRating1)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipCondition1)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipPrice1)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipComment)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipRating)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipName)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipCondition)
        Me.grpGoodsExhibit.Controls.Add(Me.lblShipPrice)
        Me.grpGoodsExhibit.Controls.Add(Me.txtASIN)
        Me.grpGoodsExhibit.Controls.Add(Me.lblLowestUsedPrice)
        Me.grpGoodsExhibit.Controls.Add(Me.txtTotalUsed)
        Me.grpGoodsExhibit.Controls.Add(Me.lblTotalUsed)
        Me.grpGoodsExhibit.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpGoodsExhibit.Location = New System.Drawing.Point(8, 144)
        Me.grpGoodsExhibit.Name = "grpGoodsExhibit"
        Me.grpGoodsExhibit.Size = New System.Drawing.Size(824, 192)
        Me.grpGoodsExhibit.TabIndex = 26
        Me.grpGoodsExhibit.TabStop = False
        Me.grpGoodsExhibit.Text = "  [出品情報]  "
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(670, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 24)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "秒"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbTimeOut
        '
        Me.cmbTimeOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimeOut.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbTimeOut.FormattingEnabled = True
        Me.cmbTimeOut.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "90", "120", "150", "180", "210", "240"})
        Me.cmbTimeOut.Location = New System.Drawing.Point(592, 18)
        Me.cmbTimeOut.Name = "cmbTimeOut"
        Me.cmbTimeOut.Size = New System.Drawing.Size(74, 21)
        Me.cmbTimeOut.TabIndex = 104
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(507, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "タイムアウト"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipComment5
        '
        Me.lblShipComment5.BackColor = System.Drawing.Color.White
        Me.lblShipComment5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipComment5.Location = New System.Drawing.Point(464, 160)
        Me.lblShipComment5.Name = "lblShipComment5"
        Me.lblShipComment5.ReadOnly = True
        Me.lblShipComment5.Size = New System.Drawing.Size(352, 20)
        Me.lblShipComment5.TabIndex = 57
        Me.lblShipComment5.TabStop = False
        '
        'lblShipName5
        '
        Me.lblShipName5.BackColor = System.Drawing.Color.White
        Me.lblShipName5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipName5.Location = New System.Drawing.Point(184, 160)
        Me.lblShipName5.Name = "lblShipName5"
        Me.lblShipName5.ReadOnly = True
        Me.lblShipName5.Size = New System.Drawing.Size(216, 20)
        Me.lblShipName5.TabIndex = 55
        Me.lblShipName5.TabStop = False
        '
        'lblShipRating5
        '
        Me.lblShipRating5.BackColor = System.Drawing.Color.White
        Me.lblShipRating5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipRating5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipRating5.Location = New System.Drawing.Point(408, 160)
        Me.lblShipRating5.Name = "lblShipRating5"
        Me.lblShipRating5.Size = New System.Drawing.Size(48, 24)
        Me.lblShipRating5.TabIndex = 56
        Me.lblShipRating5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShipCondition5
        '
        Me.lblShipCondition5.BackColor = System.Drawing.Color.White
        Me.lblShipCondition5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipCondition5.Location = New System.Drawing.Point(80, 160)
        Me.lblShipCondition5.Name = "lblShipCondition5"
        Me.lblShipCondition5.Size = New System.Drawing.Size(96, 24)
        Me.lblShipCondition5.TabIndex = 54
        Me.lblShipCondition5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipPrice5
        '
        Me.lblShipPrice5.BackColor = System.Drawing.Color.White
        Me.lblShipPrice5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipPrice5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipPrice5.Location = New System.Drawing.Point(8, 160)
        Me.lblShipPrice5.Name = "lblShipPrice5"
        Me.lblShipPrice5.Size = New System.Drawing.Size(64, 24)
        Me.lblShipPrice5.TabIndex = 53
        Me.lblShipPrice5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipComment4
        '
        Me.lblShipComment4.BackColor = System.Drawing.Color.White
        Me.lblShipComment4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipComment4.Location = New System.Drawing.Point(464, 136)
        Me.lblShipComment4.Name = "lblShipComment4"
        Me.lblShipComment4.ReadOnly = True
        Me.lblShipComment4.Size = New System.Drawing.Size(352, 20)
        Me.lblShipComment4.TabIndex = 52
        Me.lblShipComment4.TabStop = False
        '
        'lblShipName4
        '
        Me.lblShipName4.BackColor = System.Drawing.Color.White
        Me.lblShipName4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipName4.Location = New System.Drawing.Point(184, 136)
        Me.lblShipName4.Name = "lblShipName4"
        Me.lblShipName4.ReadOnly = True
        Me.lblShipName4.Size = New System.Drawing.Size(216, 20)
        Me.lblShipName4.TabIndex = 50
        Me.lblShipName4.TabStop = False
        '
        'lblShipRating4
        '
        Me.lblShipRating4.BackColor = System.Drawing.Color.White
        Me.lblShipRating4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipRating4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipRating4.Location = New System.Drawing.Point(408, 136)
        Me.lblShipRating4.Name = "lblShipRating4"
        Me.lblShipRating4.Size = New System.Drawing.Size(48, 24)
        Me.lblShipRating4.TabIndex = 51
        Me.lblShipRating4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShipCondition4
        '
        Me.lblShipCondition4.BackColor = System.Drawing.Color.White
        Me.lblShipCondition4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipCondition4.Location = New System.Drawing.Point(80, 136)
        Me.lblShipCondition4.Name = "lblShipCondition4"
        Me.lblShipCondition4.Size = New System.Drawing.Size(96, 24)
        Me.lblShipCondition4.TabIndex = 49
        Me.lblShipCondition4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipPrice4
        '
        Me.lblShipPrice4.BackColor = System.Drawing.Color.White
        Me.lblShipPrice4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipPrice4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipPrice4.Location = New System.Drawing.Point(8, 136)
        Me.lblShipPrice4.Name = "lblShipPrice4"
        Me.lblShipPrice4.Size = New System.Drawing.Size(64, 24)
        Me.lblShipPrice4.TabIndex = 48
        Me.lblShipPrice4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipComment3
        '
        Me.lblShipComment3.BackColor = System.Drawing.Color.White
        Me.lblShipComment3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipComment3.Location = New System.Drawing.Point(464, 112)
        Me.lblShipComment3.Name = "lblShipComment3"
        Me.lblShipComment3.ReadOnly = True
        Me.lblShipComment3.Size = New System.Drawing.Size(352, 20)
        Me.lblShipComment3.TabIndex = 47
        Me.lblShipComment3.TabStop = False
        '
        'lblShipName3
        '
        Me.lblShipName3.BackColor = System.Drawing.Color.White
        Me.lblShipName3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipName3.Location = New System.Drawing.Point(184, 112)
        Me.lblShipName3.Name = "lblShipName3"
        Me.lblShipName3.ReadOnly = True
        Me.lblShipName3.Size = New System.Drawing.Size(216, 20)
        Me.lblShipName3.TabIndex = 45
        Me.lblShipName3.TabStop = False
        '
        'lblShipRating3
        '
        Me.lblShipRating3.BackColor = System.Drawing.Color.White
        Me.lblShipRating3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipRating3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipRating3.Location = New System.Drawing.Point(408, 112)
        Me.lblShipRating3.Name = "lblShipRating3"
        Me.lblShipRating3.Size = New System.Drawing.Size(48, 24)
        Me.lblShipRating3.TabIndex = 46
        Me.lblShipRating3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShipCondition3
        '
        Me.lblShipCondition3.BackColor = System.Drawing.Color.White
        Me.lblShipCondition3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipCondition3.Location = New System.Drawing.Point(80, 112)
        Me.lblShipCondition3.Name = "lblShipCondition3"
        Me.lblShipCondition3.Size = New System.Drawing.Size(96, 24)
        Me.lblShipCondition3.TabIndex = 44
        Me.lblShipCondition3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipPrice3
        '
        Me.lblShipPrice3.BackColor = System.Drawing.Color.White
        Me.lblShipPrice3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipPrice3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipPrice3.Location = New System.Drawing.Point(8, 112)
        Me.lblShipPrice3.Name = "lblShipPrice3"
        Me.lblShipPrice3.Size = New System.Drawing.Size(64, 24)
        Me.lblShipPrice3.TabIndex = 43
        Me.lblShipPrice3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipComment2
        '
        Me.lblShipComment2.BackColor = System.Drawing.Color.White
        Me.lblShipComment2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipComment2.Location = New System.Drawing.Point(464, 88)
        Me.lblShipComment2.Name = "lblShipComment2"
        Me.lblShipComment2.ReadOnly = True
        Me.lblShipComment2.Size = New System.Drawing.Size(352, 20)
        Me.lblShipComment2.TabIndex = 42
        Me.lblShipComment2.TabStop = False
        '
        'lblShipName2
        '
        Me.lblShipName2.BackColor = System.Drawing.Color.White
        Me.lblShipName2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipName2.Location = New System.Drawing.Point(184, 88)
        Me.lblShipName2.Name = "lblShipName2"
        Me.lblShipName2.ReadOnly = True
        Me.lblShipName2.Size = New System.Drawing.Size(216, 20)
        Me.lblShipName2.TabIndex = 40
        Me.lblShipName2.TabStop = False
        '
        'lblShipRating2
        '
        Me.lblShipRating2.BackColor = System.Drawing.Color.White
        Me.lblShipRating2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipRating2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipRating2.Location = New System.Drawing.Point(408, 88)
        Me.lblShipRating2.Name = "lblShipRating2"
        Me.lblShipRating2.Size = New System.Drawing.Size(48, 24)
        Me.lblShipRating2.TabIndex = 41
        Me.lblShipRating2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShipCondition2
        '
        Me.lblShipCondition2.BackColor = System.Drawing.Color.White
        Me.lblShipCondition2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipCondition2.Location = New System.Drawing.Point(80, 88)
        Me.lblShipCondition2.Name = "lblShipCondition2"
        Me.lblShipCondition2.Size = New System.Drawing.Size(96, 24)
        Me.lblShipCondition2.TabIndex = 39
        Me.lblShipCondition2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipPrice2
        '
        Me.lblShipPrice2.BackColor = System.Drawing.Color.White
        Me.lblShipPrice2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipPrice2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipPrice2.Location = New System.Drawing.Point(8, 88)
        Me.lblShipPrice2.Name = "lblShipPrice2"
        Me.lblShipPrice2.Size = New System.Drawing.Size(64, 24)
        Me.lblShipPrice2.TabIndex = 38
        Me.lblShipPrice2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipComment1
        '
        Me.lblShipComment1.BackColor = System.Drawing.Color.White
        Me.lblShipComment1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipComment1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblShipComment1.Location = New System.Drawing.Point(464, 64)
        Me.lblShipComment1.Name = "lblShipComment1"
        Me.lblShipComment1.ReadOnly = True
        Me.lblShipComment1.Size = New System.Drawing.Size(352, 20)
        Me.lblShipComment1.TabIndex = 37
        Me.lblShipComment1.TabStop = False
        '
        'lblShipName1
        '
        Me.lblShipName1.BackColor = System.Drawing.Color.White
        Me.lblShipName1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipName1.Location = New System.Drawing.Point(184, 64)
        Me.lblShipName1.Name = "lblShipName1"
        Me.lblShipName1.ReadOnly = True
        Me.lblShipName1.Size = New System.Drawing.Size(216, 20)
        Me.lblShipName1.TabIndex = 35
        Me.lblShipName1.TabStop = False
        '
        'lblShipRating1
        '
        Me.lblShipRating1.BackColor = System.Drawing.Color.White
        Me.lblShipRating1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipRating1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipRating1.Location = New System.Drawing.Point(408, 64)
        Me.lblShipRating1.Name = "lblShipRating1"
        Me.lblShipRating1.Size = New System.Drawing.Size(48, 24)
        Me.lblShipRating1.TabIndex = 100
        Me.lblShipRating1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShipCondition1
        '
        Me.lblShipCondition1.BackColor = System.Drawing.Color.White
        Me.lblShipCondition1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipCondition1.Location = New System.Drawing.Point(80, 64)
        Me.lblShipCondition1.Name = "lblShipCondition1"
        Me.lblShipCondition1.Size = New System.Drawing.Size(96, 24)
        Me.lblShipCondition1.TabIndex = 34
        Me.lblShipCondition1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipPrice1
        '
        Me.lblShipPrice1.BackColor = System.Drawing.Color.White
        Me.lblShipPrice1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipPrice1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipPrice1.Location = New System.Drawing.Point(8, 64)
        Me.lblShipPrice1.Name = "lblShipPrice1"
        Me.lblShipPrice1.Size = New System.Drawing.Size(64, 24)
        Me.lblShipPrice1.TabIndex = 33
        Me.lblShipPrice1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipComment
        '
        Me.lblShipComment.BackColor = System.Drawing.SystemColors.Control
        Me.lblShipComment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipComment.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipComment.Location = New System.Drawing.Point(464, 48)
        Me.lblShipComment.Name = "lblShipComment"
        Me.lblShipComment.Size = New System.Drawing.Size(352, 16)
        Me.lblShipComment.TabIndex = 73
        Me.lblShipComment.Text = "コ　メ　ン　ト"
        Me.lblShipComment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipRating
        '
        Me.lblShipRating.BackColor = System.Drawing.SystemColors.Control
        Me.lblShipRating.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipRating.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipRating.Location = New System.Drawing.Point(408, 48)
        Me.lblShipRating.Name = "lblShipRating"
        Me.lblShipRating.Size = New System.Drawing.Size(48, 16)
        Me.lblShipRating.TabIndex = 72
        Me.lblShipRating.Text = "評価数"
        Me.lblShipRating.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipName
        '
        Me.lblShipName.BackColor = System.Drawing.SystemColors.Control
        Me.lblShipName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipName.Location = New System.Drawing.Point(184, 48)
        Me.lblShipName.Name = "lblShipName"
        Me.lblShipName.Size = New System.Drawing.Size(216, 16)
        Me.lblShipName.TabIndex = 71
        Me.lblShipName.Text = "出　品　者"
        Me.lblShipName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipCondition
        '
        Me.lblShipCondition.BackColor = System.Drawing.SystemColors.Control
        Me.lblShipCondition.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipCondition.Location = New System.Drawing.Point(80, 48)
        Me.lblShipCondition.Name = "lblShipCondition"
        Me.lblShipCondition.Size = New System.Drawing.Size(96, 16)
        Me.lblShipCondition.TabIndex = 70
        Me.lblShipCondition.Text = "状　　態"
        Me.lblShipCondition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShipPrice
        '
        Me.lblShipPrice.BackColor = System.Drawing.SystemColors.Control
        Me.lblShipPrice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShipPrice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShipPrice.Location = New System.Drawing.Point(8, 48)
        Me.lblShipPrice.Name = "lblShipPrice"
        Me.lblShipPrice.Size = New System.Drawing.Size(64, 16)
        Me.lblShipPrice.TabIndex = 69
        Me.lblShipPrice.Text = "価　格"
        Me.lblShipPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtASIN
        '
        Me.txtASIN.BackColor = System.Drawing.Color.White
        Me.txtASIN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtASIN.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtASIN.Location = New System.Drawing.Point(379, 16)
        Me.txtASIN.Name = "txtASIN"
        Me.txtASIN.Size = New System.Drawing.Size(104, 24)
        Me.txtASIN.TabIndex = 32
        Me.txtASIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLowestUsedPrice
        '
        Me.lblLowestUsedPrice.BackColor = System.Drawing.SystemColors.Control
        Me.lblLowestUsedPrice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLowestUsedPrice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLowestUsedPrice.Location = New System.Drawing.Point(307, 16)
        Me.lblLowestUsedPrice.Name = "lblLowestUsedPrice"
        Me.lblLowestUsedPrice.Size = New System.Drawing.Size(64, 24)
        Me.lblLowestUsedPrice.TabIndex = 67
        Me.lblLowestUsedPrice.Text = "ASIN"
        Me.lblLowestUsedPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTotalUsed
        '
        Me.txtTotalUsed.BackColor = System.Drawing.Color.White
        Me.txtTotalUsed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTotalUsed.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTotalUsed.Location = New System.Drawing.Point(80, 16)
        Me.txtTotalUsed.Name = "txtTotalUsed"
        Me.txtTotalUsed.Size = New System.Drawing.Size(48, 24)
        Me.txtTotalUsed.TabIndex = 31
        Me.txtTotalUsed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalUsed
        '
        Me.lblTotalUsed.BackColor = System.Drawing.SystemColors.Control
        Me.lblTotalUsed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalUsed.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTotalUsed.Location = New System.Drawing.Point(8, 16)
        Me.lblTotalUsed.Name = "lblTotalUsed"
        Me.lblTotalUsed.Size = New System.Drawing.Size(64, 24)
        Me.lblTotalUsed.TabIndex = 65
        Me.lblTotalUsed.Text = "総出品数"
        Me.lblTotalUsed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpGoodsRegist
        '
        Me.grpGoodsRegist.Controls.Add(Me.lblOverSeaDeliv)
        Me.grpGoodsRegist.Controls.Add(Me.cmbOverSeaDeliv)
        Me.grpGoodsRegist.Controls.Add(Me.btnCommentCls)
        Me.grpGoodsRegist.Controls.Add(Me.txtReserve)
        Me.grpGoodsRegist.Controls.Add(Me.lblReserve)
        Me.grpGoodsRegist.Controls.Add(Me.lblSKU)
        Me.grpGoodsRegist.Controls.Add(Me.txtPrice)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp10)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp9)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp8)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp7)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp5)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp4)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp3)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp2)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp6)
        Me.grpGoodsRegist.Controls.Add(Me.txtHelp1)
        Me.grpGoodsRegist.Controls.Add(Me.txtComment)
        Me.grpGoodsRegist.Controls.Add(Me.txtISBN)
        Me.grpGoodsRegist.Controls.Add(Me.txtSKU)
        Me.grpGoodsRegist.Controls.Add(Me.lblPrice)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp10)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp9)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp8)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp7)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp5)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp4)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp3)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp2)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp6)
        Me.grpGoodsRegist.Controls.Add(Me.btnHelp1)
        Me.grpGoodsRegist.Controls.Add(Me.lblCommentHelp)
        Me.grpGoodsRegist.Controls.Add(Me.lblComment)
        Me.grpGoodsRegist.Controls.Add(Me.cmbCondition)
        Me.grpGoodsRegist.Controls.Add(Me.lblCondition)
        Me.grpGoodsRegist.Controls.Add(Me.lblQuantity)
        Me.grpGoodsRegist.Controls.Add(Me.btnSearch)
        Me.grpGoodsRegist.Controls.Add(Me.lblISBN)
        Me.grpGoodsRegist.Controls.Add(Me.txtQuantity)
        Me.grpGoodsRegist.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpGoodsRegist.Location = New System.Drawing.Point(8, 336)
        Me.grpGoodsRegist.Name = "grpGoodsRegist"
        Me.grpGoodsRegist.Size = New System.Drawing.Size(824, 240)
        Me.grpGoodsRegist.TabIndex = 27
        Me.grpGoodsRegist.TabStop = False
        Me.grpGoodsRegist.Text = "  [詳細登録]  "
        '
        'lblOverSeaDeliv
        '
        Me.lblOverSeaDeliv.BackColor = System.Drawing.SystemColors.Control
        Me.lblOverSeaDeliv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOverSeaDeliv.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOverSeaDeliv.Location = New System.Drawing.Point(496, 208)
        Me.lblOverSeaDeliv.Name = "lblOverSeaDeliv"
        Me.lblOverSeaDeliv.Size = New System.Drawing.Size(88, 23)
        Me.lblOverSeaDeliv.TabIndex = 87
        Me.lblOverSeaDeliv.Text = "海外発送"
        Me.lblOverSeaDeliv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbOverSeaDeliv
        '
        Me.cmbOverSeaDeliv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOverSeaDeliv.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbOverSeaDeliv.Items.AddRange(New Object() {"１１　国内発送のみ配送可", "１２　アジア全域に配送可", "１３　アジア、北米、ヨーロッパ全域に配送可", "１４　海外全域に配送可"})
        Me.cmbOverSeaDeliv.Location = New System.Drawing.Point(592, 208)
        Me.cmbOverSeaDeliv.Name = "cmbOverSeaDeliv"
        Me.cmbOverSeaDeliv.Size = New System.Drawing.Size(224, 21)
        Me.cmbOverSeaDeliv.TabIndex = 107
        '
        'btnCommentCls
        '
        Me.btnCommentCls.BackColor = System.Drawing.SystemColors.Control
        Me.btnCommentCls.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCommentCls.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCommentCls.ForeColor = System.Drawing.Color.Black
        Me.btnCommentCls.Location = New System.Drawing.Point(8, 176)
        Me.btnCommentCls.Name = "btnCommentCls"
        Me.btnCommentCls.Size = New System.Drawing.Size(72, 24)
        Me.btnCommentCls.TabIndex = 84
        Me.btnCommentCls.TabStop = False
        Me.btnCommentCls.Text = "コメントクリア"
        Me.btnCommentCls.UseVisualStyleBackColor = False
        '
        'txtReserve
        '
        Me.txtReserve.BackColor = System.Drawing.Color.White
        Me.txtReserve.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReserve.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtReserve.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtReserve.Location = New System.Drawing.Point(278, 48)
        Me.txtReserve.MaxLength = 15
        Me.txtReserve.Name = "txtReserve"
        Me.txtReserve.ReadOnly = True
        Me.txtReserve.Size = New System.Drawing.Size(202, 20)
        Me.txtReserve.TabIndex = 82
        Me.txtReserve.TabStop = False
        Me.txtReserve.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblReserve
        '
        Me.lblReserve.BackColor = System.Drawing.SystemColors.Control
        Me.lblReserve.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReserve.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblReserve.Location = New System.Drawing.Point(208, 48)
        Me.lblReserve.Name = "lblReserve"
        Me.lblReserve.Size = New System.Drawing.Size(64, 23)
        Me.lblReserve.TabIndex = 81
        Me.lblReserve.Text = "予約注文"
        Me.lblReserve.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSKU
        '
        Me.lblSKU.BackColor = System.Drawing.SystemColors.Control
        Me.lblSKU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSKU.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSKU.Location = New System.Drawing.Point(208, 80)
        Me.lblSKU.Name = "lblSKU"
        Me.lblSKU.Size = New System.Drawing.Size(64, 23)
        Me.lblSKU.TabIndex = 78
        Me.lblSKU.Text = "SKU"
        Me.lblSKU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPrice
        '
        Me.txtPrice.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPrice.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPrice.Location = New System.Drawing.Point(88, 48)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(112, 20)
        Me.txtPrice.TabIndex = 101
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHelp10
        '
        Me.txtHelp10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp10.Location = New System.Drawing.Point(704, 176)
        Me.txtHelp10.Name = "txtHelp10"
        Me.txtHelp10.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp10.TabIndex = 62
        Me.txtHelp10.TabStop = False
        Me.txtHelp10.Text = "プチプチ包装。"
        '
        'txtHelp9
        '
        Me.txtHelp9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp9.Location = New System.Drawing.Point(704, 144)
        Me.txtHelp9.Name = "txtHelp9"
        Me.txtHelp9.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp9.TabIndex = 61
        Me.txtHelp9.TabStop = False
        Me.txtHelp9.Text = "本体"
        '
        'txtHelp8
        '
        Me.txtHelp8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp8.Location = New System.Drawing.Point(704, 112)
        Me.txtHelp8.Name = "txtHelp8"
        Me.txtHelp8.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp8.TabIndex = 59
        Me.txtHelp8.TabStop = False
        Me.txtHelp8.Text = "小口"
        '
        'txtHelp7
        '
        Me.txtHelp7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp7.Location = New System.Drawing.Point(704, 80)
        Me.txtHelp7.Name = "txtHelp7"
        Me.txtHelp7.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp7.TabIndex = 58
        Me.txtHelp7.TabStop = False
        Me.txtHelp7.Text = "カバー"
        '
        'txtHelp5
        '
        Me.txtHelp5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp5.Location = New System.Drawing.Point(536, 176)
        Me.txtHelp5.Name = "txtHelp5"
        Me.txtHelp5.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp5.TabIndex = 55
        Me.txtHelp5.TabStop = False
        Me.txtHelp5.Text = "ヤケ、ヨゴレ。"
        '
        'txtHelp4
        '
        Me.txtHelp4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp4.Location = New System.Drawing.Point(536, 144)
        Me.txtHelp4.Name = "txtHelp4"
        Me.txtHelp4.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp4.TabIndex = 53
        Me.txtHelp4.TabStop = False
        Me.txtHelp4.Text = "美品。"
        '
        'txtHelp3
        '
        Me.txtHelp3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp3.Location = New System.Drawing.Point(536, 112)
        Me.txtHelp3.Name = "txtHelp3"
        Me.txtHelp3.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp3.TabIndex = 52
        Me.txtHelp3.TabStop = False
        Me.txtHelp3.Text = "並。"
        '
        'txtHelp2
        '
        Me.txtHelp2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp2.Location = New System.Drawing.Point(536, 80)
        Me.txtHelp2.Name = "txtHelp2"
        Me.txtHelp2.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp2.TabIndex = 51
        Me.txtHelp2.TabStop = False
        Me.txtHelp2.Text = "初版。"
        '
        'txtHelp6
        '
        Me.txtHelp6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp6.Location = New System.Drawing.Point(704, 48)
        Me.txtHelp6.Name = "txtHelp6"
        Me.txtHelp6.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp6.TabIndex = 57
        Me.txtHelp6.TabStop = False
        Me.txtHelp6.Text = "マーカー、線引き。"
        '
        'txtHelp1
        '
        Me.txtHelp1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHelp1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHelp1.Location = New System.Drawing.Point(536, 48)
        Me.txtHelp1.Name = "txtHelp1"
        Me.txtHelp1.Size = New System.Drawing.Size(112, 20)
        Me.txtHelp1.TabIndex = 50
        Me.txtHelp1.TabStop = False
        Me.txtHelp1.Text = "帯あり。"
        '
        'txtComment
        '
        Me.txtComment.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtComment.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtComment.Location = New System.Drawing.Point(88, 144)
        Me.txtComment.MaxLength = 250
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(392, 56)
        Me.txtComment.TabIndex = 105
        '
        'txtISBN
        '
        Me.txtISBN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISBN.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtISBN.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtISBN.Location = New System.Drawing.Point(208, 16)
        Me.txtISBN.MaxLength = 20
        Me.txtISBN.Name = "txtISBN"
        Me.txtISBN.Size = New System.Drawing.Size(200, 20)
        Me.txtISBN.TabIndex = 99
        '
        'txtSKU
        '
        Me.txtSKU.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSKU.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSKU.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSKU.Location = New System.Drawing.Point(278, 80)
        Me.txtSKU.MaxLength = 40
        Me.txtSKU.Name = "txtSKU"
        Me.txtSKU.Size = New System.Drawing.Size(202, 20)
        Me.txtSKU.TabIndex = 103
        '
        'lblPrice
        '
        Me.lblPrice.BackColor = System.Drawing.SystemColors.Control
        Me.lblPrice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPrice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrice.Location = New System.Drawing.Point(8, 48)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(72, 23)
        Me.lblPrice.TabIndex = 77
        Me.lblPrice.Text = "販売金額"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnHelp10
        '
        Me.btnHelp10.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp10.ForeColor = System.Drawing.Color.Black
        Me.btnHelp10.Location = New System.Drawing.Point(656, 176)
        Me.btnHelp10.Name = "btnHelp10"
        Me.btnHelp10.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp10.TabIndex = 76
        Me.btnHelp10.TabStop = False
        Me.btnHelp10.Text = "Ｆ１０"
        Me.btnHelp10.UseVisualStyleBackColor = False
        '
        'btnHelp9
        '
        Me.btnHelp9.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp9.ForeColor = System.Drawing.Color.Black
        Me.btnHelp9.Location = New System.Drawing.Point(656, 144)
        Me.btnHelp9.Name = "btnHelp9"
        Me.btnHelp9.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp9.TabIndex = 75
        Me.btnHelp9.TabStop = False
        Me.btnHelp9.Text = "Ｆ９"
        Me.btnHelp9.UseVisualStyleBackColor = False
        '
        'btnHelp8
        '
        Me.btnHelp8.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp8.ForeColor = System.Drawing.Color.Black
        Me.btnHelp8.Location = New System.Drawing.Point(656, 112)
        Me.btnHelp8.Name = "btnHelp8"
        Me.btnHelp8.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp8.TabIndex = 74
        Me.btnHelp8.TabStop = False
        Me.btnHelp8.Text = "Ｆ８"
        Me.btnHelp8.UseVisualStyleBackColor = False
        '
        'btnHelp7
        '
        Me.btnHelp7.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp7.ForeColor = System.Drawing.Color.Black
        Me.btnHelp7.Location = New System.Drawing.Point(656, 80)
        Me.btnHelp7.Name = "btnHelp7"
        Me.btnHelp7.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp7.TabIndex = 73
        Me.btnHelp7.TabStop = False
        Me.btnHelp7.Text = "Ｆ７"
        Me.btnHelp7.UseVisualStyleBackColor = False
        '
        'btnHelp5
        '
        Me.btnHelp5.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp5.ForeColor = System.Drawing.Color.Black
        Me.btnHelp5.Location = New System.Drawing.Point(488, 176)
        Me.btnHelp5.Name = "btnHelp5"
        Me.btnHelp5.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp5.TabIndex = 71
        Me.btnHelp5.TabStop = False
        Me.btnHelp5.Text = "Ｆ５"
        Me.btnHelp5.UseVisualStyleBackColor = False
        '
        'btnHelp4
        '
        Me.btnHelp4.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp4.ForeColor = System.Drawing.Color.Black
        Me.btnHelp4.Location = New System.Drawing.Point(488, 144)
        Me.btnHelp4.Name = "btnHelp4"
        Me.btnHelp4.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp4.TabIndex = 70
        Me.btnHelp4.TabStop = False
        Me.btnHelp4.Text = "Ｆ４"
        Me.btnHelp4.UseVisualStyleBackColor = False
        '
        'btnHelp3
        '
        Me.btnHelp3.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp3.ForeColor = System.Drawing.Color.Black
        Me.btnHelp3.Location = New System.Drawing.Point(488, 112)
        Me.btnHelp3.Name = "btnHelp3"
        Me.btnHelp3.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp3.TabIndex = 69
        Me.btnHelp3.TabStop = False
        Me.btnHelp3.Text = "Ｆ３"
        Me.btnHelp3.UseVisualStyleBackColor = False
        '
        'btnHelp2
        '
        Me.btnHelp2.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp2.ForeColor = System.Drawing.Color.Black
        Me.btnHelp2.Location = New System.Drawing.Point(488, 80)
        Me.btnHelp2.Name = "btnHelp2"
        Me.btnHelp2.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp2.TabIndex = 68
        Me.btnHelp2.TabStop = False
        Me.btnHelp2.Text = "Ｆ２"
        Me.btnHelp2.UseVisualStyleBackColor = False
        '
        'btnHelp6
        '
        Me.btnHelp6.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp6.ForeColor = System.Drawing.Color.Black
        Me.btnHelp6.Location = New System.Drawing.Point(656, 48)
        Me.btnHelp6.Name = "btnHelp6"
        Me.btnHelp6.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp6.TabIndex = 72
        Me.btnHelp6.TabStop = False
        Me.btnHelp6.Text = "Ｆ６"
        Me.btnHelp6.UseVisualStyleBackColor = False
        '
        'btnHelp1
        '
        Me.btnHelp1.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp1.ForeColor = System.Drawing.Color.Black
        Me.btnHelp1.Location = New System.Drawing.Point(488, 48)
        Me.btnHelp1.Name = "btnHelp1"
        Me.btnHelp1.Size = New System.Drawing.Size(40, 23)
        Me.btnHelp1.TabIndex = 67
        Me.btnHelp1.TabStop = False
        Me.btnHelp1.Text = "Ｆ１"
        Me.btnHelp1.UseVisualStyleBackColor = False
        '
        'lblCommentHelp
        '
        Me.lblCommentHelp.BackColor = System.Drawing.SystemColors.Control
        Me.lblCommentHelp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCommentHelp.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCommentHelp.Location = New System.Drawing.Point(544, 8)
        Me.lblCommentHelp.Name = "lblCommentHelp"
        Me.lblCommentHelp.Size = New System.Drawing.Size(232, 23)
        Me.lblCommentHelp.TabIndex = 63
        Me.lblCommentHelp.Text = "コメント補助入力"
        Me.lblCommentHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblComment
        '
        Me.lblComment.BackColor = System.Drawing.SystemColors.Control
        Me.lblComment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblComment.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblComment.Location = New System.Drawing.Point(8, 144)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(72, 23)
        Me.lblComment.TabIndex = 60
        Me.lblComment.Text = "コメント"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbCondition
        '
        Me.cmbCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbCondition.Items.AddRange(New Object() {"1 ユーズド商品 - ほぼ新品 ", "2 ユーズド商品 - 非常に良い ", "3 ユーズド商品 - 良い ", "4 ユーズド商品 - 可 ", "5 コレクター商品 - ほぼ新品 ", "6 コレクター商品 - 非常に良い ", "7 コレクター商品 - 良い ", "8 コレクター商品 - 可 ", "10 再生品", "11 新品 "})
        Me.cmbCondition.Location = New System.Drawing.Point(88, 112)
        Me.cmbCondition.MaxDropDownItems = 15
        Me.cmbCondition.Name = "cmbCondition"
        Me.cmbCondition.Size = New System.Drawing.Size(392, 21)
        Me.cmbCondition.TabIndex = 104
        '
        'lblCondition
        '
        Me.lblCondition.BackColor = System.Drawing.SystemColors.Control
        Me.lblCondition.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCondition.Location = New System.Drawing.Point(8, 112)
        Me.lblCondition.Name = "lblCondition"
        Me.lblCondition.Size = New System.Drawing.Size(72, 23)
        Me.lblCondition.TabIndex = 56
        Me.lblCondition.Text = "コンディション"
        Me.lblCondition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQuantity
        '
        Me.lblQuantity.BackColor = System.Drawing.SystemColors.Control
        Me.lblQuantity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQuantity.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQuantity.Location = New System.Drawing.Point(256, 208)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.Size(88, 23)
        Me.lblQuantity.TabIndex = 54
        Me.lblQuantity.Text = "出品数量"
        Me.lblQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.Location = New System.Drawing.Point(415, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(65, 23)
        Me.btnSearch.TabIndex = 100
        Me.btnSearch.Text = "検　索"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'lblISBN
        '
        Me.lblISBN.BackColor = System.Drawing.SystemColors.Control
        Me.lblISBN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblISBN.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblISBN.Location = New System.Drawing.Point(8, 16)
        Me.lblISBN.Name = "lblISBN"
        Me.lblISBN.Size = New System.Drawing.Size(192, 23)
        Me.lblISBN.TabIndex = 44
        Me.lblISBN.Text = "ISBN/ASIN/JAN/ProductNo"
        Me.lblISBN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtQuantity
        '
        Me.txtQuantity.BackColor = System.Drawing.Color.White
        Me.txtQuantity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtQuantity.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(352, 208)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(88, 23)
        Me.txtQuantity.TabIndex = 54
        Me.txtQuantity.Text = "1"
        Me.txtQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrev
        '
        Me.btnPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrev.Enabled = False
        Me.btnPrev.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrev.ForeColor = System.Drawing.Color.Black
        Me.btnPrev.Location = New System.Drawing.Point(140, 584)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnPrev.TabIndex = 100
        Me.btnPrev.TabStop = False
        Me.btnPrev.Text = "前"
        '
        'btnNext
        '
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Enabled = False
        Me.btnNext.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(186, 584)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNext.TabIndex = 29
        Me.btnNext.TabStop = False
        Me.btnNext.Text = "後"
        '
        'btnCls
        '
        Me.btnCls.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCls.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCls.ForeColor = System.Drawing.Color.Black
        Me.btnCls.Location = New System.Drawing.Point(368, 584)
        Me.btnCls.Name = "btnCls"
        Me.btnCls.Size = New System.Drawing.Size(72, 24)
        Me.btnCls.TabIndex = 31
        Me.btnCls.TabStop = False
        Me.btnCls.Text = "削除"
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(445, 584)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(72, 24)
        Me.btnSave.TabIndex = 108
        Me.btnSave.Text = "保存(F12)"
        '
        'btnBatchExhibit
        '
        Me.btnBatchExhibit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBatchExhibit.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBatchExhibit.ForeColor = System.Drawing.Color.Black
        Me.btnBatchExhibit.Location = New System.Drawing.Point(521, 584)
        Me.btnBatchExhibit.Name = "btnBatchExhibit"
        Me.btnBatchExhibit.Size = New System.Drawing.Size(72, 24)
        Me.btnBatchExhibit.TabIndex = 1
        Me.btnBatchExhibit.TabStop = False
        Me.btnBatchExhibit.Text = "一括出品"
        '
        'btnQuit
        '
        Me.btnQuit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuit.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnQuit.ForeColor = System.Drawing.Color.Black
        Me.btnQuit.Location = New System.Drawing.Point(760, 584)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(72, 24)
        Me.btnQuit.TabIndex = 34
        Me.btnQuit.TabStop = False
        Me.btnQuit.Text = "閉じる"
        '
        'lblProcCont
        '
        Me.lblProcCont.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblProcCont.Location = New System.Drawing.Point(8, 584)
        Me.lblProcCont.Name = "lblProcCont"
        Me.lblProcCont.Size = New System.Drawing.Size(126, 23)
        Me.lblProcCont.TabIndex = 35
        Me.lblProcCont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAmazon
        '
        Me.btnAmazon.BackColor = System.Drawing.SystemColors.Control
        Me.btnAmazon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAmazon.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAmazon.ForeColor = System.Drawing.Color.Black
        Me.btnAmazon.Location = New System.Drawing.Point(232, 584)
        Me.btnAmazon.Name = "btnAmazon"
        Me.btnAmazon.Size = New System.Drawing.Size(64, 24)
        Me.btnAmazon.TabIndex = 101
        Me.btnAmazon.TabStop = False
        Me.btnAmazon.Text = "Amazonへ"
        Me.btnAmazon.UseVisualStyleBackColor = False
        '
        'btnStatistics
        '
        Me.btnStatistics.BackColor = System.Drawing.SystemColors.Control
        Me.btnStatistics.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStatistics.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnStatistics.ForeColor = System.Drawing.Color.Black
        Me.btnStatistics.Location = New System.Drawing.Point(301, 584)
        Me.btnStatistics.Name = "btnStatistics"
        Me.btnStatistics.Size = New System.Drawing.Size(64, 24)
        Me.btnStatistics.TabIndex = 102
        Me.btnStatistics.TabStop = False
        Me.btnStatistics.Text = "統計へ"
        Me.btnStatistics.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Location = New System.Drawing.Point(673, 584)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(72, 24)
        Me.btnHelp.TabIndex = 109
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "ヘルプ"
        '
        'btnEnvironment
        '
        Me.btnEnvironment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnvironment.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEnvironment.ForeColor = System.Drawing.Color.Black
        Me.btnEnvironment.Location = New System.Drawing.Point(597, 584)
        Me.btnEnvironment.Name = "btnEnvironment"
        Me.btnEnvironment.Size = New System.Drawing.Size(72, 24)
        Me.btnEnvironment.TabIndex = 110
        Me.btnEnvironment.TabStop = False
        Me.btnEnvironment.Text = "情報登録"
        '
        'frmGoodsInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(838, 612)
        Me.Controls.Add(Me.btnEnvironment)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnStatistics)
        Me.Controls.Add(Me.btnAmazon)
        Me.Controls.Add(Me.lblProcCont)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.btnBatchExhibit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCls)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.grpGoodsRegist)
        Me.Controls.Add(Me.grpGoodsExhibit)
        Me.Controls.Add(Me.grpGoodsOutline)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmGoodsInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "出品君"
        Me.grpGoodsOutline.ResumeLayout(False)
        CType(Me.picBook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGoodsExhibit.ResumeLayout(False)
        Me.grpGoodsExhibit.PerformLayout()
        Me.grpGoodsRegist.ResumeLayout(False)
        Me.grpGoodsRegist.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
