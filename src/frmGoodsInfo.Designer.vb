Partial Class frmGoodsInfo
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpGoodsOutline As System.Windows.Forms.GroupBox
    Friend WithEvents txtTitle As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtShipStatus As System.Windows.Forms.Label
    Friend WithEvents lblShip As System.Windows.Forms.Label
    Friend WithEvents txtPublisher As System.Windows.Forms.Label
    Friend WithEvents lblPublisher As System.Windows.Forms.Label
    Friend WithEvents txtAuthor As System.Windows.Forms.Label
    Friend WithEvents lblAuthor As System.Windows.Forms.Label
    Friend WithEvents txtAverageRating As System.Windows.Forms.Label
    Friend WithEvents lblSellPrice As System.Windows.Forms.Label
    Friend WithEvents picBook As System.Windows.Forms.PictureBox
    Friend WithEvents txtFormattedPrice As System.Windows.Forms.Label
    Friend WithEvents lblFormattedPrice As System.Windows.Forms.Label
    Friend WithEvents txtPublicationDate As System.Windows.Forms.Label
    Friend WithEvents lblPublicationDate As System.Windows.Forms.Label
    Friend WithEvents txtSalesRank As System.Windows.Forms.Label
    Friend WithEvents lblSalesRank As System.Windows.Forms.Label
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents txtTotalReviews As System.Windows.Forms.Label
    Friend WithEvents grpGoodsExhibit As System.Windows.Forms.GroupBox
    Friend WithEvents lblShipComment5 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipName5 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipRating5 As System.Windows.Forms.Label
    Friend WithEvents lblShipCondition5 As System.Windows.Forms.Label
    Friend WithEvents lblShipPrice5 As System.Windows.Forms.Label
    Friend WithEvents lblShipComment4 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipName4 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipRating4 As System.Windows.Forms.Label
    Friend WithEvents lblShipCondition4 As System.Windows.Forms.Label
    Friend WithEvents lblShipPrice4 As System.Windows.Forms.Label
    Friend WithEvents lblShipComment3 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipName3 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipRating3 As System.Windows.Forms.Label
    Friend WithEvents lblShipCondition3 As System.Windows.Forms.Label
    Friend WithEvents lblShipPrice3 As System.Windows.Forms.Label
    Friend WithEvents lblShipComment2 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipName2 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipRating2 As System.Windows.Forms.Label
    Friend WithEvents lblShipCondition2 As System.Windows.Forms.Label
    Friend WithEvents lblShipPrice2 As System.Windows.Forms.Label
    Friend WithEvents lblShipComment1 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipName1 As System.Windows.Forms.TextBox
    Friend WithEvents lblShipRating1 As System.Windows.Forms.Label
    Friend WithEvents lblShipCondition1 As System.Windows.Forms.Label
    Friend WithEvents lblShipPrice1 As System.Windows.Forms.Label
    Friend WithEvents lblShipComment As System.Windows.Forms.Label
    Friend WithEvents lblShipRating As System.Windows.Forms.Label
    Friend WithEvents lblShipName As System.Windows.Forms.Label
    Friend WithEvents lblShipCondition As System.Windows.Forms.Label
    Friend WithEvents lblShipPrice As System.Windows.Forms.Label
    Friend WithEvents lblLowestUsedPrice As System.Windows.Forms.Label
    Friend WithEvents txtTotalUsed As System.Windows.Forms.Label
    Friend WithEvents lblTotalUsed As System.Windows.Forms.Label
    Friend WithEvents lblSKU As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp10 As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp9 As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp8 As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp7 As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp5 As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp4 As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp3 As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp6 As System.Windows.Forms.TextBox
    Friend WithEvents txtHelp1 As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtISBN As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU As System.Windows.Forms.TextBox
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents btnHelp10 As System.Windows.Forms.Button
    Friend WithEvents btnHelp9 As System.Windows.Forms.Button
    Friend WithEvents btnHelp8 As System.Windows.Forms.Button
    Friend WithEvents btnHelp7 As System.Windows.Forms.Button
    Friend WithEvents btnHelp5 As System.Windows.Forms.Button
    Friend WithEvents btnHelp4 As System.Windows.Forms.Button
    Friend WithEvents btnHelp3 As System.Windows.Forms.Button
    Friend WithEvents btnHelp2 As System.Windows.Forms.Button
    Friend WithEvents btnHelp6 As System.Windows.Forms.Button
    Friend WithEvents btnHelp1 As System.Windows.Forms.Button
    Friend WithEvents lblCommentHelp As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents cmbCondition As System.Windows.Forms.ComboBox
    Friend WithEvents lblCondition As System.Windows.Forms.Label
    Friend WithEvents lblQuantity As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblISBN As System.Windows.Forms.Label
    Friend WithEvents lblReserve As System.Windows.Forms.Label
    Friend WithEvents txtReserve As System.Windows.Forms.TextBox
    Friend WithEvents grpGoodsRegist As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnCls As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnBatchExhibit As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnCommentCls As System.Windows.Forms.Button
    Friend WithEvents cmbOverSeaDeliv As System.Windows.Forms.ComboBox
    Friend WithEvents lblOverSeaDeliv As System.Windows.Forms.Label
    Friend WithEvents lblProcCont As System.Windows.Forms.Label
    Friend WithEvents txtQuantity As System.Windows.Forms.Label
    Friend WithEvents txtASIN As System.Windows.Forms.Label
    Friend WithEvents btnAmazon As System.Windows.Forms.Button
    Friend WithEvents btnStatistics As System.Windows.Forms.Button
    Friend WithEvents cmbTimeOut As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnEnvironment As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label

    Private objcolGoods As New SyuppinKun.DataBase.dbGoodsInfoCol()
    Private objGoodsInfo As GoodsInfo
    Private objGoodsOutLine As GoodsOutline
    Private objGoodsOtherSeller As GoodsOtherSeller
    Private objGoodsRegist As GoodsRegist
    Private Output As String
    Private IdType As Integer
    Private isChangeDateFirst As Boolean
    Private sercher As System.Threading.Thread
    Public FrmError As frmError
    Private isFinishSerch As Boolean
    Private cmbConditionItem As String

    <System.Runtime.InteropServices.DllImport("USER32.DLL", EntryPoint:="SetForegroundWindow", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Public Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function
End Class
