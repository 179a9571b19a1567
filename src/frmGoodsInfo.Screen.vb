' Form logic for the goods entry screen: it clears and refills the input controls, saves the typed
' listing fields into a GoodsRegist inside the shared objcolGoods collection, and pages through
' that collection with Previous and Next. objcolGoods.CurrentPos and MaxRecNo drive everything: a
' position past MaxRecNo, or -1, means a new entry, and btnDispChange recomputes which navigation
' buttons and the SKU box are enabled after each move. Defaults for condition, comment, overseas
' shipping and timeout come from the shared InfoSh settings, while the help-button snippets are
' written back through Util on quit. Batch upload sends the whole collection to Amazon through
' objcolGoods.exhibit, then clears it and runs the quit path.
Option Strict Off
Option Explicit On 

Imports System.Web
Imports System.Text
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary

Imports SyuppinKun.DataBase
Partial Public Class frmGoodsInfo
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Empties only the comment box; the help snippets and every other field are left alone.
    ''' </summary>
    Private Sub btnCommentCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommentCls.Click
        Try
            Me.txtComment.Text = ""

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "確認メッセージ")

        End Try

    End Sub

    ' ------------------------------------------------------------------------
    ' 機能      : 初期表示
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      : 
    ' ------------------------------------------------------------------------
    Public Sub InitScreen(ByVal bolClsFlg As Boolean)

        ' With bolClsFlg the ISBN box is emptied and the condition combo is reset from the leading
        ' code of InfoSh.Condition. Codes 1 to 8 map to indexes 0 to 7, 10 maps to 8 and 11 maps
        ' to 9. Any other code, 9 included, falls to index 3. For example "10 xxx" splits on the
        ' half-width space, MyArray(0) is "10" and the index becomes 8.
        If bolClsFlg Then
            'ISBN
            txtISBN.Text = ""
            If InfoSh.Condition <> "" Then
                Dim MyArray() As String = InfoSh.Condition.Split(" ")
                Select Case MyArray(0)
                    Case 1
                        cmbCondition.SelectedIndex = 0
                    Case 2
                        cmbCondition.SelectedIndex = 1
                    Case 3
                        cmbCondition.SelectedIndex = 2
                    Case 4
                        cmbCondition.SelectedIndex = 3
                    Case 5
                        cmbCondition.SelectedIndex = 4
                    Case 6
                        cmbCondition.SelectedIndex = 5
                    Case 7
                        cmbCondition.SelectedIndex = 6
                    Case 8
                        cmbCondition.SelectedIndex = 7
                    Case 10
                        cmbCondition.SelectedIndex = 8
                    Case 11
                        cmbCondition.SelectedIndex = 9
                    Case Else
                        cmbCondition.SelectedIndex = 3

                End Select
            Else
                ' With no default condition stored at all, index 2 is used, which is a different
                ' fallback from the Case Else index 3.
                cmbCondition.SelectedIndex = 2
            End If


        End If
        'タイトル
        txtTitle.Text = ""
        '出版社
        txtPublisher.Text = ""
        '著者
        txtAuthor.Text = ""
        '発送目安
        txtShipStatus.Text = ""
        '発売日
        txtPublicationDate.Text = ""
        '価格
        txtFormattedPrice.Text = ""
        'ランキング
        txtSalesRank.Text = ""
        '評価
        txtAverageRating.Text = ""
        'レビュー
        txtTotalReviews.Text = ""
        '画像
        picBook.Image = Nothing
        '中古出品数
        txtTotalUsed.Text = ""
        'ASIN
        txtASIN.Text = ""

        '手入力
        '出品価格
        lblShipPrice1.Text = ""
        lblShipCondition1.Text = ""
        lblShipName1.Text = ""
        lblShipRating1.Text = ""
        lblShipComment1.Text = ""
        lblShipPrice2.Text = ""
        lblShipCondition2.Text = ""
        lblShipName2.Text = ""
        lblShipRating2.Text = ""
        lblShipComment2.Text = ""
        lblShipPrice3.Text = ""
        lblShipCondition3.Text = ""
        lblShipName3.Text = ""
        lblShipRating3.Text = ""
        lblShipComment3.Text = ""
        lblShipPrice4.Text = ""
        lblShipCondition4.Text = ""
        lblShipName4.Text = ""
        lblShipRating4.Text = ""
        lblShipComment4.Text = ""
        lblShipPrice5.Text = ""
        lblShipCondition5.Text = ""
        lblShipName5.Text = ""
        lblShipRating5.Text = ""
        lblShipComment5.Text = ""
        '販売価格入力
        txtPrice.Text = ""
        '状態入力
        '一言コメント
        txtReserve.Text = ""
        'SKU
        txtSKU.Text = ""
        'コメント
        txtComment.Text = ""

        '個数初期値1
        txtQuantity.Text = "1"
        '初期値コメント
        txtComment.Text = InfoSh.CommentRegular

        ' Overseas shipping is set only when a default exists, so with no stored value the combo
        ' keeps whatever text it already showed.
        If InfoSh.OverSea IsNot Nothing Then
            ' Splits on a full-width space; the full-width digits are narrowed before CInt. 0 is
            ' treated like 11. Any other code leaves the combo text unchanged.
            Dim MyArray() As String = InfoSh.OverSea.Split("　")
            Select Case CInt(StrConv(MyArray(0), VbStrConv.Narrow))
                Case 0, 11
                    Me.cmbOverSeaDeliv.Text = "１１　国内発送のみ配送可"
                Case 12
                    Me.cmbOverSeaDeliv.Text = "１２　アジア全域に配送可"
                Case 13
                    Me.cmbOverSeaDeliv.Text = "１３　アジア、北米、ヨーロッパ全域に配送可"
                Case 14
                    Me.cmbOverSeaDeliv.Text = "１４　海外全域に配送可"

            End Select

        End If


        ' This repeats the same ISBN and condition reset after the other fields are cleared. It is
        ' still based on the InfoSh values from before the reload below, because setInfo runs only
        ' after the mapping.
        If bolClsFlg Then
            'ISBN
            txtISBN.Text = ""
            If InfoSh.Condition <> "" Then
                Dim MyArray() As String = InfoSh.Condition.Split(" ")
                Select Case MyArray(0)
                    Case 1
                        cmbCondition.SelectedIndex = 0
                    Case 2
                        cmbCondition.SelectedIndex = 1
                    Case 3
                        cmbCondition.SelectedIndex = 2
                    Case 4
                        cmbCondition.SelectedIndex = 3
                    Case 5
                        cmbCondition.SelectedIndex = 4
                    Case 6
                        cmbCondition.SelectedIndex = 5
                    Case 7
                        cmbCondition.SelectedIndex = 6
                    Case 8
                        cmbCondition.SelectedIndex = 7
                    Case 10
                        cmbCondition.SelectedIndex = 8
                    Case 11
                        cmbCondition.SelectedIndex = 9
                    Case Else
                        cmbCondition.SelectedIndex = 3

                End Select
            Else
                cmbCondition.SelectedIndex = 2
            End If

            ' Reloads the stored settings into InfoSh so the timeout and later defaults reflect
            ' what was last saved.
            InfoSh.setInfo(Util.LoadInfo())
            ' An empty timeout is replaced with "60" before it is pushed into the combo, so the
            ' combo never gets an empty item.
            If InfoSh.Timeout = "" Then
                InfoSh.Timeout = "60"   '一応確認
            End If
            Me.cmbTimeOut.SelectedItem = InfoSh.Timeout
        End If

    End Sub
    ''' <summary>
    ''' Every time the form regains focus, the caret returns to the ISBN box so the next code can be
    ''' scanned or typed at once.
    ''' </summary>
    Private Sub frmGoodsInfo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        txtISBN.Focus()

    End Sub
    ' ------------------------------------------------------------------------
    ' 機能      : 保存ボタンを押下したときの挙動
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      : 
    ' ------------------------------------------------------------------------

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' bolNew is true when the cursor sits past the last record or the collection is empty
        ' (CurrentPos -1). In that case a fresh GoodsRegist is built; otherwise the record at
        ' CurrentPos is edited.
        Dim bolNew As Boolean

        Try

            'データ件数が０件を超えているかをチェック
            bolNew = objcolGoods.CurrentPos > objcolGoods.MaxRecNo Or objcolGoods.CurrentPos = -1

            '価格が、空かどうか
            If txtPrice.Text = "" Then
                ' Price is the only field checked here. Blank quantity, rank text or non-numeric
                ' input will throw in the CInt calls below and end in this method's Catch.
                MessageBox.Show("販売価格が未入力です。必ず入力して下さい。", "必須入力", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPrice.Focus()
                Exit Sub
            Else
                'SKU入力ができるかチェック
                If Me.SaveSKU(bolNew) = False Then

                    ' SaveSKU decides for new and existing records whether the SKU may be stored.
                    ' On False, nothing is written and the screen stays as it is.
                    Exit Sub
                End If
            End If

            If bolNew Then
                objGoodsRegist = New GoodsRegist
            Else
                ' For an existing record, its registration object is reused and edited in place.
                ' Its outline and other-seller parts are also copied into the form-level fields.
                objGoodsInfo = objcolGoods.GetGoodsInfo(objcolGoods.CurrentPos)
                objGoodsRegist = objGoodsInfo.GoodsRegist
                objGoodsOutLine = objGoodsInfo.GoodsOutline
                objGoodsOtherSeller = objGoodsInfo.GoodsOtherSeller
            End If

            With objGoodsRegist
                .ProductId = txtASIN.Text                              'ASIN　必須入力
                ' ExhibitPrice and CurrentPrice both come from the same price box. CurrentPrice
                ' trims it first, so " 980" and "980" both give 980.
                .ExhibitPrice = CInt(txtPrice.Text)                   '@出品価格　必須入力
                .SKU = txtSKU.Text
                ' Condition is the number before the first space of the selected combo item. For
                ' an item "3 xxx", Split gives "3" and CInt gives 3.
                .Condition = CInt(CStr(cmbCondition.SelectedItem).Split(" ")(0)) '状態　必須入力(No)
                ' Line breaks are removed so the comment is stored as a single line.
                .Coment = txtComment.Text.Replace(vbCrLf, "")        'コメント
                .Quantity = CInt(txtQuantity.Text)                   '個数　必須入力
                '海外配送有無
                Select Case Me.cmbOverSeaDeliv.Text

                    ' The combo text must match one of these four strings exactly. Any other text
                    ' leaves AbroadShipping at its previous value, or at the default for a new
                    ' GoodsRegist.
                    Case "１１　国内発送のみ配送可"
                        .AbroadShipping = 11
                    Case "１２　アジア全域に配送可"
                        .AbroadShipping = 12
                    Case "１３　アジア、北米、ヨーロッパ全域に配送可"
                        .AbroadShipping = 13
                    Case "１４　海外全域に配送可"
                        .AbroadShipping = 14

                End Select

                .CurrentPrice = CInt(txtPrice.Text.Trim)

                ' -1 marks "no rank known" when the search filled no sales rank.
                If txtSalesRank.Text = "" Then
                    .ExhibitRanking = -1                           '出品時のランキング
                Else
                    .ExhibitRanking = CInt(txtSalesRank.Text)      '出品時のランキング
                End If
                ' The used-copy count must be numeric; an empty box throws here.
                .ExhibitQuantity = CInt(txtTotalUsed.Text)             '出品時の中古点数（コンディション問わず）
                .ExhibitDate = Now                                     '出品日時
                .ProuctIdType = 1                                      'ＩＳＢＮかＡＳＩＮかをユーザが判断するためのデータ（１：ISBN 0:ASIN）
                ' The price-update date is stored as a yyyy/MM/dd string, while ExhibitDate keeps
                ' the full current date and time.
                .PriceUpDate = Format(Now, "yyyy/MM/dd")  '価格更新日
            End With

            'ダウンロードした商品情報をメンバー変数のコレクションに追加
            If bolNew Then
                ' A new entry combines the outline and other-seller data already held in the
                ' form-level fields with the new registration. After it is added, the screen is
                ' cleared for the next item.
                objGoodsInfo = New GoodsInfo(objGoodsOutLine, objGoodsOtherSeller, objGoodsRegist)
                objcolGoods.add(objGoodsInfo)
                Call InitScreen(True)
            Else
                ' An existing entry is rebuilt from its own outline and other-seller data plus the
                ' edited registration, then handed to add again. The screen is not cleared, so the
                ' edited values stay visible.
                objGoodsInfo = New GoodsInfo(objGoodsInfo.GoodsOutline, objGoodsInfo.GoodsOtherSeller, objGoodsRegist)
                objcolGoods.add(objGoodsInfo)

            End If

            Call btnDispChange()
            objGoodsRegist = Nothing
            ' The counter is 1-based. For CurrentPos 0 and MaxRecNo 2 it reads "1/3".
            lblProcCont.Text = "処理件数：" & objcolGoods.CurrentPos + 1 & "/" & objcolGoods.MaxRecNo + 1
            txtISBN.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub


    ' ------------------------------------------------------------------------
    ' 機能      : 次へボタンの押下制御
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      : 
    ' ------------------------------------------------------------------------
    Private Sub btnDispChange()

        ' The SKU box starts disabled. It is re-enabled below only when the cursor is on the blank
        ' slot past the last record of a non-empty collection.
        Me.txtSKU.Enabled = False  'SKUは入力不可にする。

        With objcolGoods
            ' MaxRecNo -1 means the collection is empty, so there is nothing to step forward to.
            If .MaxRecNo = -1 Then

                btnNext.Enabled = False

            Else

                ' Next stays enabled up to and including the last record, so the user can step
                ' from the last record onto the blank new-entry slot.
                If .MaxRecNo >= .CurrentPos Then

                    btnNext.Enabled = True

                Else
                    ' Past the last record there is nothing further. Only here is the SKU box
                    ' enabled, because this is the new-entry position.
                    btnNext.Enabled = False
                    Me.txtSKU.Enabled = True
                End If
            End If
            ' Previous is off at position 0, and also at -1 for an empty collection. btnPrev_Click
            ' relies on this, since it displays the result without a Nothing check.
            If .CurrentPos = -1 Or .CurrentPos = 0 Then

                btnPrev.Enabled = False

            Else

                btnPrev.Enabled = True

            End If

        End With

        ''表示
        lblProcCont.Text = "処理件数：" & objcolGoods.CurrentPos + 1 & "/" & objcolGoods.MaxRecNo + 1

    End Sub

    Private Sub btnHelp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp1.Click
        Try
            ' When the comment box has focus, the snippet is inserted at the caret position;
            ' otherwise it is appended to the end.
            If txtComment.Focused = True Then
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, Me.txtHelp1.Text)

            Else
                ' Appended text can push the comment past 250 characters, which fires the length
                ' warning in txtComment_TextChanged.
                Me.txtComment.Text += Me.txtHelp1.Text

            End If


        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub
    Private Sub btnHelp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp2.Click
        Try

            ' Help buttons 2 to 10 always append their snippet to the end of the comment, whatever
            ' the caret position.
            Me.txtComment.Text += Me.txtHelp2.Text


        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnHelp3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp3.Click
        Try

            Me.txtComment.Text += Me.txtHelp3.Text

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnHelp4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp4.Click
        Try

            Me.txtComment.Text += Me.txtHelp4.Text

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnHelp5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp5.Click
        Try

            Me.txtComment.Text += Me.txtHelp5.Text

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnHelp6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp6.Click
        Try

            Me.txtComment.Text += Me.txtHelp6.Text

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnHelp7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp7.Click
        Try

            Me.txtComment.Text += Me.txtHelp7.Text

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnHelp8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp8.Click
        Try

            Me.txtComment.Text += Me.txtHelp8.Text

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnHelp9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp9.Click
        Try

            Me.txtComment.Text += Me.txtHelp9.Text

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnHelp10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp10.Click
        Try

            Me.txtComment.Text += Me.txtHelp10.Text

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCls.Click

        Try
            'スレッドが動作中だったら停止
            If sercher.IsAlive Then
                ' The background search thread is aborted first, so it cannot write results into
                ' the form while the collection is being cleared.
                sercher.Abort()
            End If
            ' Clear returns a GoodsInfo, or Nothing, which is shown briefly. The lines after it
            ' clear the screen in either case.
            objGoodsInfo = objcolGoods.Clear()

            If Not IsNothing(objGoodsInfo) Then
                DispData(objGoodsInfo)
            Else
                Call InitScreen(True)
                txtISBN.Focus()
            End If
            objGoodsInfo = Nothing
            Call btnDispChange()
            ' This unconditional reset means the final state after Clear is always a blank entry
            ' screen, whatever was displayed above.
            Call InitScreen(True)
            txtISBN.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

    End Sub


    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click

        Try
            ' Items still in the collection have not been uploaded. Choosing Cancel keeps the form
            ' open so they can be sent with the batch button.
            If objcolGoods.Count > 0 Then
                If (vbCancel = MsgBox("Amazonに出品していない商品があります。出品するには「キャンセル」して「一括出品」ボタンから出品してください。" & vbCrLf & _
                    "このまま終了する場合は「ＯＫ」ボタンを押してください。", _
                    MsgBoxStyle.OkCancel, "確認メッセージ")) Then
                    Exit Sub
                End If
            End If
            ' The collection is released before the help comments are saved and the form closes.
            objcolGoods = Nothing
            'コメントの格納
            SaveComment()
            'フォームをクローズする
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    ' ------------------------------------------------------------------------
    ' 機能      : コメントの格納処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 終了ボタンクリック時に、ヘルプボタン用のコメントを格納する
    '
    ' 備考      : 
    ' ------------------------------------------------------------------------
    Private Sub SaveComment()
        ' The full stored settings are loaded first, so only the ten help comments change and
        ' every other saved value is written back as it was.
        Dim udtinfox As InfoX
        udtinfox = Util.LoadInfo()
        udtinfox.Comment1 = Me.txtHelp1.Text
        udtinfox.Comment2 = Me.txtHelp2.Text
        udtinfox.Comment3 = Me.txtHelp3.Text
        udtinfox.Comment4 = Me.txtHelp4.Text
        udtinfox.Comment5 = Me.txtHelp5.Text
        udtinfox.Comment6 = Me.txtHelp6.Text
        udtinfox.Comment7 = Me.txtHelp7.Text
        udtinfox.Comment8 = Me.txtHelp8.Text
        udtinfox.Comment9 = Me.txtHelp9.Text
        udtinfox.Comment10 = Me.txtHelp10.Text
        Util.SaveInfo(udtinfox)
    End Sub

    ' ------------------------------------------------------------------------
    ' 機能      : 次へボタン押下時の処理制御
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      : 
    ' ------------------------------------------------------------------------
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Try

            ' nextGoods returns Nothing when stepping past the last record. In that case the
            ' screen is cleared for a new entry instead of showing data.
            objGoodsInfo = objcolGoods.nextGoods
            If Not IsNothing(objGoodsInfo) Then
                DispData(objGoodsInfo)
            Else
                Call InitScreen(True)
                txtISBN.Focus()
            End If
            objGoodsInfo = Nothing
            Call btnDispChange()


        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    ' ------------------------------------------------------------------------
    ' 機能      : 前へボタン押下時の処理制御
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      : 
    ' ------------------------------------------------------------------------
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Try

            ' No Nothing check is made here. This depends on btnDispChange disabling Previous at
            ' positions 0 and -1.
            objGoodsInfo = objcolGoods.previousGoods
            DispData(objGoodsInfo)
            objGoodsInfo = Nothing
            Call btnDispChange()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub btnBatchExhibit_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                        Handles btnBatchExhibit.Click

        ' Uploading an empty collection is refused before the wait cursor is shown.
        If objcolGoods.Count = 0 Then
            MessageBox.Show("出品するデータがありません。", _
                            "出品通知", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The wait cursor is restored in Finally, whichever path ends the upload.
        Cursor = Cursors.WaitCursor
        Try
            'アマゾン出品処理
            Try
                ' The confirmation count is MaxRecNo + 1, the same 1-based figure shown in the
                ' counter.
                If MessageBox.Show("【" & objcolGoods.MaxRecNo + 1 & "】件のデータが、アマゾンにアップロードされます。", _
                "確認メッセージ", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Information, _
                MessageBoxDefaultButton.Button1) = DialogResult.Yes Then


                    ' The whole collection is uploaded in one call, with the form passed along.
                    objcolGoods.exhibit(Me, True)

                    MessageBox.Show("アマゾンへのアップロードが完了しました。", _
                                    "完了通知", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)
                    ' After a successful upload, the collection is emptied and the quit handler
                    ' runs. That handler prompts only if Count is still above zero, then saves the
                    ' help comments and closes the form.
                    objcolGoods.AllClear()
                    btnQuit_Click(sender, e)
                End If
            Catch aex As ApplicationException
                ' An ApplicationException is shown as it is. Any other exception gets an extra
                ' message advising the user to wait and retry the upload.
                MessageBox.Show(aex.ToString(), _
                                "確認メッセージ", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            Catch ex As Exception
                Dim wkStr As String = "アップロードにてエラーが発生しました。" & vbCrLf & _
                                      "アマゾンのウェブサービスにて不具合が発生している可能性があります。時間をあけてから再度アップロードを行ってください。" & vbCrLf & _
                                      "システムメッセージ【" & ex.ToString() & "】"
                MessageBox.Show(wkStr, _
                                "確認メッセージ", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)


            End Try
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ' ------------------------------------------------------------------------
    ' 機能      : ISBNにてリターンキーを押下した時の処理制御
    '
    ' 返り値    : N/A
    '
    ' 機能説明  : リターンキーが押下されると、ボタンのキーイベントが発生する
    '             この処理では、そのキーイベントをサーチボタン押下にすり替える
    '
    ' 備考      : 
    ' ------------------------------------------------------------------------
    Private Sub txtISBN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtISBN.KeyDown
        ' Enter in the ISBN box starts a search, passing the key event on as the click arguments.
        If e.KeyCode = Keys.Enter Then
            Call btnSearch_Click(sender, e)
        End If
    End Sub

    Private Sub txtComment_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComment.TextChanged
        ' The warning appears on every change while the text is over 250 characters. The text
        ' itself is not shortened, so the limit is advisory only.
        If Me.txtComment.Text.Length > 250 Then
            MessageBox.Show("コメント入力の長さが２５０文字を超えています。", _
                            "入力不具合", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            txtComment.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub btnAmazon_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmazon.Click
        Try
            Dim URL As String

            ' With an ASIN, the Amazon offer-listing page for that item opens; without one, the
            ' store's front page opens.
            If txtASIN.Text <> "" Then
                URL = "http://www.amazon.co.jp/exec/obidos/tg/detail/offer-listing/-/" & txtASIN.Text & "/all/ref%3Dsdp%5Fsrli%5Fu"
            Else
                URL = "http://www.amazon.co.jp"
            End If

            ' Process.Start with a URL opens it in the system's default browser. A failure to
            ' launch is shown by the Catch below.
            System.Diagnostics.Process.Start(URL)
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub btnStatistics_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatistics.Click
        Try
            Dim URL As String
            Dim TitleKeyWord As String

            If txtTitle.Text = "" Then
                URL = "http://www.aucfan.com"
            Else
                ' This dash character in the title is replaced with a space, using text
                ' comparison, before the title is used as the search keyword.
                TitleKeyWord = Replace(txtTitle.Text, "―", " ", Compare:=CompareMethod.Text)
                ' The keyword is URL-encoded as Shift-JIS bytes rather than UTF-8, so Japanese
                ' titles reach the auction price search in that encoding.
                TitleKeyWord = HttpUtility.UrlEncode(TitleKeyWord, Encoding.GetEncoding("SHIFT-JIS"))
                ' An empty title opens the search site's front page instead of a results page.
                URL = "http://www.aucfan.com/search1?q=" & TitleKeyWord & "&t=-1"
            End If
            System.Diagnostics.Process.Start(URL)

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "確認メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
