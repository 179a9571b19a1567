' Shows version information, opens the text of its link label as a target on click, and hands
' control back to a frmInfo form when closed.
Partial Public Class frmVersion
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        '
        ' Windows フォーム デザイナ サポートに必要です
        '
        InitializeComponent()
    End Sub

    Public Info As SyuppinKun.frmInfo

    ''' <summary>
    ''' Hide keeps this form alive for reuse. Info must be set through setFrmInfo first; otherwise
    ''' Info.Show throws, and the exception text appears in the message box.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Hide()
            Info.Show()
        Catch xExcept As Exception
            MessageBox.Show(xExcept.ToString, "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The label text is passed straight to Process.Start, which opens it with the system's default
    ''' handler.
    ''' </summary>
    Private Sub txtURL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles txtURL.LinkClicked
        Dim strURL As String
        strURL = Me.txtURL.Text
        System.Diagnostics.Process.Start(strURL)
    End Sub

    Public Sub setFrmInfo(ByVal _Info As frmInfo)

        Info = _Info

    End Sub
End Class
