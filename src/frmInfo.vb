' Settings dialog: on load it fills its controls from the stored settings object, and the save
' button writes them back before closing. Saving reloads the settings, overwrites the fields this
' form edits, saves them, passes them to InfoSh and re-initialises the goods form registered
' through setGoodsInfo. The test button checks the login and seller number. Closing is refused
' unless the cancel or save handler has set isDisappear first.
Imports Amazon
Imports System.Windows.Forms
Imports NS = SyuppinKun

Partial Public Class frmInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Goods form to refresh after saving. It must be set before the save button is used, or the
    ''' save handler throws and shows the error instead.
    ''' </summary>
    Private GoodsInfo As frmGoodsInfo
    Public Ver As New frmVersion
    ''' <summary>
    ''' Set only by the cancel and save handlers; while False, frmInfo_Closing cancels every close,
    ''' including the window's close box.
    ''' </summary>
    Private isDisappear As Boolean

    Public Sub setGoodsInfo(ByVal _GoodsInfo As frmGoodsInfo)
        Me.GoodsInfo = _GoodsInfo
    End Sub

    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Info As InfoX

        'Iniファイル設定
        Info = Util.LoadInfo()
        Me.txtAmazonID.Text = Info.AmazonID
        Me.txtComment.Text = Info.CommentRegular
        Me.cmbCondition.SelectedItem = Info.Condition
        Me.cmbOverSea.SelectedItem = Info.OverSea
        Me.txtPassword.Text = Info.Password
        Me.txtSellerID.Text = Info.SellerID
        ' Both radio buttons come from the same flag, so exactly one of them starts checked.
        rdoHypen.Checked = Not Info.isNotHyphen
        rdoNoHyphen.Checked = Info.isNotHyphen

        'バージョン情報
        Ver.setFrmInfo(Me)

    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Try
            Me.isDisappear = True
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub btnReserve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReserve.Click

        Dim Info As InfoX

        Try
            ' Set before any saving step, so the form can still be closed even if a later step
            ' throws.
            Me.isDisappear = True

            ' Reloaded rather than built new, so settings this form does not show keep their
            ' stored values.
            Info = Util.LoadInfo()

            Info.AmazonID = txtAmazonID.Text
            Info.CommentRegular = txtComment.Text
            Info.Condition = cmbCondition.SelectedItem
            Info.OverSea = cmbOverSea.SelectedItem
            Info.Password = txtPassword.Text
            Info.SellerID = txtSellerID.Text
            Info.isNotHyphen = rdoNoHyphen.Checked

            Util.SaveInfo(Info)

            InfoSh.setInfo(Info)

            ' Passing True asks the goods form to refresh with the new settings before this dialog
            ' closes.
            Me.GoodsInfo.InitScreen(True)

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    Private Sub btnAmazonTest_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmazonTest.Click

        Try
            ' All three Amazon fields are required because the login check uses the ID and
            ' password and the lookup uses the seller number.
            If txtAmazonID.Text = "" Or txtPassword.Text = "" Or txtSellerID.Text = "" Then
                MessageBox.Show("Amazon設定情報全てに入力して下さい。", "必須入力", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            If Util.AMPChecck(txtAmazonID.Text, txtPassword.Text) = False Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("アマゾンマーケットプレインスへのログオンに失敗しました。ユーザＩＤ・パスワードを再度入力して下さい。", "エラーチェック", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            Dim msg As String
            Dim sellerName As String = Util.GetSellerName(txtSellerID.Text)

            ' The lookup reports a missing seller by returning this exact message, so any other
            ' string is taken as the seller's name.
            If sellerName = "セラー番号が見つかりません。" Then
                MessageBox.Show("セラー番号に該当するデータが存在しません。今後の処理が正常に行えません。", "エラー結果", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSellerID.Focus()
            Else
                msg = "あなたは、【" & sellerName & "】さんですか？" & vbCrLf & vbCrLf
                msg += "  間違いないようでしたら、チェックＯＫです。" & vbCrLf & vbCrLf
                msg += "  処理を継続して下さい。" & vbCrLf
                MessageBox.Show(msg, "処理確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Restores the cursor on every path, including when an exception interrupts the check.
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    Private Sub btnVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVersion.Click

        Ver.Show()


    End Sub

    Private Sub frmInfo_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' A close not started by the cancel or save button is cancelled.
        If Me.isDisappear = False Then
            e.Cancel = True
        End If


    End Sub

End Class
