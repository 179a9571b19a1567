''' <summary>
''' Shows a message from the search thread of frmGoodsInfo. Closing it sets the owner's FrmError back
''' to Nothing, which the search thread waits for.
''' </summary>
Partial Public Class frmError
    Inherits System.Windows.Forms.Form

    Private GoodsInfo As frmGoodsInfo

    Public Sub New(ByVal _GoodsInfo As frmGoodsInfo, ByVal strMessage As String, ByVal strCaption As String)
        MyBase.New()
        InitializeComponent()

        GoodsInfo = _GoodsInfo
        Me.lblMessage.Text = strMessage
        Me.Text = strCaption
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmError_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GoodsInfo.FrmError = Nothing
    End Sub

End Class
