' Looks up a product from a code typed into the form and shows its outline, other sellers' offers,
' preorder state and a suggested price, then proposes and saves the next SKU. btnSearch_Click
' normalises the code into the shared Output and IdType fields. It then runs serch on a worker
' thread and polls it on the UI thread against the timeout chosen in cmbTimeOut. The worker
' reaches controls only through setCtrl and getItem, which marshal onto the UI thread with Invoke.
' GetSKUNo and SaveSKU share the SKU counters in the settings and the isChangeDateFirst flag,
' which GetSKUNo sets and SaveSKU reads.
Option Strict Off
Option Explicit On

Imports System.Web.Mail
Imports System.Threading
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports SyuppinKun.PriceChange

Partial Public Class frmGoodsInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settings must be in InfoSh before SetComment and InitScreen read them. The last step opens a
    ''' web page in the default browser every time the form loads.
    ''' </summary>
    Private Sub frmGoodInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InfoSh.setInfo(Util.LoadInfo)
        Call SetComment()
        Call InitScreen(True)
        Call btnDispChange()
        System.Diagnostics.Process.Start("http://www.vendor-site.example/download_spk.htm")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            txtISBN.Enabled = False

            Dim strISBN As String = txtISBN.Text.Trim
            ' Hyphens are stripped only when what remains is all digits, so a hyphenated code
            ' ending in X keeps its hyphens and is tested by the later branches as typed.
            Dim strISBNTmp As String = Replace(strISBN, "-", "")
            If IsNumeric(strISBNTmp) Then strISBN = strISBNTmp

            If strISBN = "" Then
                MessageBox.Show("ISBN番号は、必須入力です。必ず入力して下さい。", "入力エラー", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Matches a run of ten upper-case letters or digits anywhere in the input, so longer
            ' text containing such a run is also sent as type 1.
            Dim r1 As New Regex("[A-Z0-9]{10}")

            ' A 13-digit code starting with 978 keeps its middle nine digits plus an ISBN-10 check
            ' digit; e.g. 9781234567897 gives "123456789" and ConvISBN adds "X", giving
            ' "123456789X".
            If strISBN.Length = 13 AndAlso strISBN.StartsWith("978") Then
                IdType = 1
                Output = Mid(strISBN, 4, 9) & ConvISBN(Mid(strISBN, 4, 9))
                txtISBN.Text = Output
            ElseIf (strISBN.Length = 10 AndAlso Strings.Right(strISBN, 1) = "*") Or (strISBN.Length = 10 AndAlso Strings.Right(strISBN, 1) = "x") Then
                IdType = 1
                Output = Mid(strISBN, 1, 9) & "X"
                txtISBN.Text = Output
            ElseIf strISBN.Length = 8 AndAlso IsNumeric(strISBN) Then
                IdType = 1
                Output = "4" & strISBN & ConvISBN("4" & strISBN)
                txtISBN.Text = Output
            ElseIf strISBN.Length = 13 AndAlso IsNumeric(strISBN) Then
                IdType = 2
                Output = strISBN
            ElseIf strISBN.Length = 12 AndAlso IsNumeric(strISBN) Then
                IdType = 2
                Output = strISBN
            ElseIf r1.IsMatch(strISBN) Then
                IdType = 1
                Output = strISBN
            Else
                Output = strISBN
                IdType = 3
            End If

            Me.Cursor = Cursors.WaitCursor
            Call InitScreen(False)

            ' The worker reads Output and IdType, so both must be set before it starts.
            sercher = New Thread(New ThreadStart(AddressOf serch))
            sercher.Start()

            isFinishSerch = False '初期化

            ' The limit is the number of seconds selected in cmbTimeOut, converted from the
            ' selected item by late binding.
            Dim limitTime As Date = Now.AddSeconds(cmbTimeOut.SelectedItem)
            Dim isAbort As Boolean
            While True
                ' The loop ends when the worker reports completion, the limit passes, or the
                ' thread has ended. isAbort becomes True only if the thread is no longer alive at
                ' that moment; it stays False while the thread still runs, which is the timeout
                ' case.
                If isFinishSerch Or limitTime < Now Or Not sercher.IsAlive Then
                    If sercher.IsAlive Then
                        Exit While
                    End If
                    isAbort = True
                    Exit While
                End If
                ' Sleeping 100 ms and pumping messages keeps the form responsive and lets the
                ' worker's Invoke calls run; blocking here without pumping would stall those
                ' calls.
                System.Threading.Thread.Sleep(100)
                Application.DoEvents()
            End While

            ' Without the completion flag the worker is aborted. The timeout message appears only
            ' if the worker was still running, so a worker that ended without setting the flag is
            ' aborted silently.
            If Not isFinishSerch Then
                sercher.Abort()
                If Not isAbort Then
                    MessageBox.Show("検索タイムアウト。再度検索ボタンを押してください。", "処理確認", _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If

            ' Runs after success, timeout or failure alike.
            txtSKU.Enabled = True
            txtPrice.Focus()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "確認メッセージ")
        Finally
            ' In Finally, so the ISBN box is re-enabled even after an exception.
            txtISBN.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Worker-thread body. It reads controls only through getItem and writes them only through
    ''' setCtrl. Setting isFinishSerch to True is what tells btnSearch_Click the search is finished.
    ''' </summary>
    Private Sub serch()

        Dim isOK As Boolean
        Dim objclsPriceChange As clsPriceChange
        Dim strReservePrice As String
        Dim intPrice As Integer
        Try
            isOK = False
            Try
                ' Invoke waits for setItem, so cmbConditionItem is filled before the next line
                ' takes its first space-separated token as the condition code.
                getItem(cmbCondition)

                objGoodsInfo = New GoodsInfo(Output, cmbConditionItem.Split(" ")(0), IdType)

                ' isOK stays False if getItem or the GoodsInfo constructor throws, and the
                ' exception itself is dropped.
                isOK = True

            Catch ex1 As Exception

            End Try

            ' The completion flag is set first so the polling loop stops waiting. An error window
            ' is then created, or the existing one reused, and brought to the front.
            If Not isOK Then
                isFinishSerch = True

                If FrmError Is Nothing Then
                    FrmError = New frmError(Me, "商品がみつかりません。Amazonで確認してください。", "確認メッセージ")
                    FrmError.Show()
                    SetForegroundWindow(FrmError.Handle)
                Else
                    SetForegroundWindow(FrmError.Handle)
                End If

                ' Blocks this thread, raising the error window every 100 ms, until the shared
                ' FrmError field is set back to Nothing.
                Do Until FrmError Is Nothing
                    SetForegroundWindow(FrmError.Handle)
                    System.Threading.Thread.Sleep(100)
                    Application.DoEvents()
                Loop

                ' Clears the ISBN box, then passing Nothing focuses it through the last branch of
                ' SetText.
                setCtrl("", txtISBN)
                setCtrl(Nothing, txtISBN)
                Exit Sub
            End If

            objGoodsRegist = objGoodsInfo.GoodsRegist
            objGoodsOtherSeller = objGoodsInfo.GoodsOtherSeller
            objGoodsOutLine = objGoodsInfo.GoodsOutline

            Call DispGoodsOutLine(objGoodsOutLine)
            Call DispGoodsExhibit(objGoodsOtherSeller)

            ' A SKU already typed in the box is kept; otherwise the next number is generated. GetSKUNo
            ' reads the box, so it runs on the UI thread.
            setCtrl(Me.Invoke(New Func(Of String)(AddressOf GetSKUNo)), txtSKU)

            ' The preorder lookup uses the ASIN just shown and the same condition code as the
            ' search.
            strReservePrice = Util.GetReservePrice(objGoodsOutLine.ASIN, cmbConditionItem.Split(" ")(0))

            ' Only the exact text 予約注文無し (no preorder) keeps the box black; any other returned
            ' text is shown in red.
            If strReservePrice = "予約注文無し" Then
                setCtrl(Color.Black, txtReserve)
            Else
                setCtrl(Color.Red, txtReserve)
            End If
            setCtrl(strReservePrice, txtReserve)

            objclsPriceChange = New clsPriceChange
            ' The suggested price is computed from the whole GoodsInfo. It is written to txtPrice,
            ' and the Nothing call then focuses that box.
            intPrice = objclsPriceChange.PriceChange(objGoodsInfo).Price
            objclsPriceChange = Nothing

            setCtrl(intPrice, txtPrice)
            setCtrl(Nothing, txtPrice)
            objGoodsInfo = Nothing

            ' Set only after every control is filled, so the polling loop never sees the search as
            ' finished while updates are still pending.
            isFinishSerch = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub getItem(ByVal Combo As ComboBox)
        Dim SetItemCB As setItemCallBack = New setItemCallBack(AddressOf setItem)
        Me.Invoke(SetItemCB, New Object() {Combo})
    End Sub

    ''' <summary>
    ''' If nothing is selected, SelectedItem is Nothing and the call throws; serch's inner Try then
    ''' treats the search as failed.
    ''' </summary>
    Private Sub setItem(ByVal Combo As ComboBox)
        cmbConditionItem = Combo.SelectedItem.ToString
    End Sub

    ''' <summary>
    ''' An empty setting leaves that help box with its current text.
    ''' </summary>
    Private Sub SetComment()
        If InfoSh.Comment1 <> "" Then txtHelp1.Text = InfoSh.Comment1

        If InfoSh.Comment2 <> "" Then txtHelp2.Text = InfoSh.Comment2

        If InfoSh.Comment3 <> "" Then txtHelp3.Text = InfoSh.Comment3

        If InfoSh.Comment4 <> "" Then txtHelp4.Text = InfoSh.Comment4

        If InfoSh.Comment5 <> "" Then txtHelp5.Text = InfoSh.Comment5

        If InfoSh.Comment6 <> "" Then txtHelp6.Text = InfoSh.Comment6

        If InfoSh.Comment7 <> "" Then txtHelp7.Text = InfoSh.Comment7

        If InfoSh.Comment8 <> "" Then txtHelp8.Text = InfoSh.Comment8

        If InfoSh.Comment9 <> "" Then txtHelp9.Text = InfoSh.Comment9

        If InfoSh.Comment10 <> "" Then txtHelp10.Text = InfoSh.Comment10

    End Sub

    ''' <summary>
    ''' Builds the proposed SKU from the stored prefix and counter. A SKU already typed in the box
    ''' is returned unchanged.
    ''' </summary>
    Private Function GetSKUNo() As String
        Dim SKU As String
        Dim strPreSKU, strPostSku, strNewPostSKU As String
        Dim strHeadZero As String
        Dim strSKUDate As String
        If txtSKU.Text.Trim <> "" Then Return txtSKU.Text.Trim

        If InfoSh.SKUpre Is Nothing Then
            strPreSKU = ""
        Else
            strPreSKU = InfoSh.SKUpre
        End If

        If InfoSh.SKUpost Is Nothing Then
            strPostSku = ""
        Else
            strPostSku = InfoSh.SKUpost
        End If

        ' In no-hyphen mode the stored counter is ignored; the trailing digits of the stored
        ' prefix are incremented at the same width.
        If InfoSh.isNotHyphen Then
            Dim ret As MatchCollection
            Dim r3 As New Regex("[\d]+$")
            ret = r3.Matches(strPreSKU)
            If ret.Count > 0 Then
                strPostSku = ret(0).ToString()
                For count As Integer = 0 To strPostSku.Length - 1
                    strHeadZero = strHeadZero & "0"
                Next

                If strPostSku.Length = 0 Then
                    strNewPostSKU = ""
                Else
                    ' Example: prefix "AB0099" gives "0099" and mask "0000", so 99+1 becomes
                    ' "0100" and the SKU "AB0100". With "AB99" the mask "00" cannot hold 100, so
                    ' the result widens to "AB100".
                    strNewPostSKU = Format(CInt(strPostSku) + 1, strHeadZero)
                End If

                SKU = strPreSKU.Substring(0, strPreSKU.Length - strPostSku.Length) & strNewPostSKU
            Else
                ' A prefix with no trailing digits yields an empty SKU.
                SKU = ""
            End If

        Else
            ' Finds six digits shaped as year, month 01–12 and day 00–39 anywhere in the prefix.
            Dim r1 As New Regex("[0-9][0-9](0[1-9]|1[0-2])[0-3][0-9]")

            ' A fresh date prefix is used when there is no prefix, or when the prefix holds such a
            ' date and its last six characters differ from today formatted with "yMMdd". A prefix
            ' without a date shape is always reused.
            If strPreSKU Is Nothing OrElse strPreSKU = "" OrElse (r1.Match(strPreSKU).Success AndAlso _
                strPreSKU.Substring(strPreSKU.Length - 6, 6) <> Format(Now, "yMMdd")) Then

                ' まず、年月日の部分を設定する 
                strSKUDate = Format(Now, "yyyyMMdd")
                strNewPostSKU = "001"

                ' Tells SaveSKU to accept this counter even though it is lower than the stored
                ' one.
                isChangeDateFirst = True
            Else
                strSKUDate = strPreSKU

                If strPostSku = "" Then strPostSku = "000"
                ' Example: "041" becomes "042", and an empty counter starts at "000" and becomes
                ' "001". "999" becomes "1000", which is replaced by "1", restarting without
                ' padding.
                strNewPostSKU = Format(CInt(strPostSku) + 1, "000")
                If strNewPostSKU = "1000" Then strNewPostSKU = "1"

                isChangeDateFirst = False
            End If
            ' つづいて、SKUを作成する 
            SKU = strSKUDate & "-" & strNewPostSKU
        End If

        Return SKU
    End Function

    ''' <summary>
    ''' Validates the typed SKU, rejects duplicates, then moves the stored prefix and counter
    ''' forward so GetSKUNo continues from it. Returns False, with a message, on any rejection.
    ''' </summary>
    Private Function SaveSKU(ByVal isqNew As Boolean) As Boolean
        Dim objInfoX As InfoX
        Dim strSKU As String = txtSKU.Text.Trim
        Dim strSKUs() As String
        Dim strPreSKU, strPostSku, strNewPreSKU As String
        Dim r1 As MatchCollection
        Dim r2 As MatchCollection
        Dim r3 As Regex
        Dim strPostSku2 As String
        If strSKU = "" Then
            MsgBox("SKUを入力してください", MsgBoxStyle.Critical, "確認メッセージ")
            Return False
        End If

        strSKUs = strSKU.Split("-")

        If Not InfoSh.isNotHyphen Then
            ' Only the hyphen count, non-empty parts and a numeric second part are checked; the
            ' number of digits is not.
            If strSKUs.Length <> 2 Then
                MsgBox("SKUは、「○○○○○○○○-○○○」の形式で「－（ハイフン）」で区切って入力してください。ハイフンの後は、３桁以内の数値のみです。", MsgBoxStyle.Critical, "確認メッセージ")
                Return False
            Else
                If strSKUs(0) = "" Or strSKUs(1) = "" Or Not IsNumeric(strSKUs(1)) Then
                    MsgBox("SKUは、「○○○○○○○○-○○○」の形式で「－（ハイフン）」で区切って入力してください。ハイフンの後は、３桁以内の数値のみです。", MsgBoxStyle.Critical, "確認メッセージ")
                    Return False
                End If
            End If
        End If

        ' A SKU already present in objcolGoods is refused before anything is saved.
        If objcolGoods.CheckSKU(strSKU) Then
            MessageBox.Show("SKU番号のデータが既に登録されています。修正して下さい。", _
                "重複チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        strSKU = txtSKU.Text.Trim

        ' The settings are reloaded from storage for saving, while the mode is still taken from
        ' InfoSh.
        objInfoX = Util.LoadInfo

        If InfoSh.isNotHyphen Then
            If objInfoX.SKUpre Is Nothing Then
                strPreSKU = ""
            Else
                strPreSKU = objInfoX.SKUpre
            End If

            strNewPreSKU = strSKU

            ' SKUpreから桁数の長い数値を抜き出す 
            r3 = New Regex("[\d]+$")
            r1 = r3.Matches(strSKU)
            If r1.Count > 0 Then
                strPostSku = r1(0).ToString()

                ' objInfoX.SKUpreからも桁数の長い数値を抜き出す 
                r2 = r3.Matches(strPreSKU)
                If r2.Count > 0 Then
                    strPostSku2 = r2(0).ToString()

                    ' The stored prefix never moves backwards. With stored "AB0100" and typed
                    ' "AB0050", 50 < 100 keeps "AB0100"; typed "AB0120" replaces it. A typed SKU
                    ' without trailing digits is stored as is.
                    If CInt(strPostSku) < CInt(strPostSku2) Then
                        strNewPreSKU = strPreSKU
                    End If

                End If
            End If
            objInfoX.SKUpre = strNewPreSKU
        Else
            ' 変更するSKU番号 
            strPostSku = InfoSh.SKUpost

            ' An empty stored counter is treated as "001" and stored as such.
            If strPostSku = "" Then
                strPostSku = "001"
                objInfoX.SKUpost = strPostSku
            End If

            ' 保存する値を確定する 
            objInfoX.SKUpre = strSKUs(0)

            ' The prefix is always replaced by the part before the hyphen. The counter takes the
            ' typed number when that is higher, when the stored one is "999", or when GetSKUNo
            ' just started a new date. Example: stored "005" and typed "-003" keep "005".
            If IsNumeric(strPostSku) AndAlso (CInt(strPostSku) < CInt(strSKUs(1)) Or strPostSku = "999" Or isChangeDateFirst) Then
                objInfoX.SKUpost = strSKUs(1)
            End If

        End If

        Util.SaveInfo(objInfoX)

        Return True
    End Function

    ''' <summary>
    ''' ISBN-10 check digit over the first nine digits, weighted 10 down to 2. Example: "123456789"
    ''' sums to 210, 210 mod 11 = 1, 11 − 1 = 10, giving "X".
    ''' </summary>
    Private Function ConvISBN(ByVal strIsbnNo As String) As String
        Dim intSum As Integer, intAns As Integer, strAns As String
        intSum = CInt(Mid(strIsbnNo, 1, 1)) * 10 + CInt(Mid(strIsbnNo, 2, 1)) * 9 + CInt(Mid(strIsbnNo, 3, 1)) * 8 + CInt(Mid(strIsbnNo, 4, 1)) * 7 + CInt(Mid(strIsbnNo, 5, 1)) * 6 + CInt(Mid(strIsbnNo, 6, 1) * 5)
        intSum = intSum + (CInt(Mid(strIsbnNo, 7, 1)) * 4 + CInt(Mid(strIsbnNo, 8, 1)) * 3 + CInt(Mid(strIsbnNo, 9, 1)) * 2)
        intAns = 11 - intSum Mod 11
        ' A result of 10 becomes "X", and 11 (a sum divisible by 11) becomes "0".
        If intAns = 10 Then
            strAns = "X"
        ElseIf intAns = 11 Then
            strAns = "0"
        Else
            strAns = intAns
        End If
        Return strAns

    End Function

    ''' <summary>
    ''' Redraws the form from one stored record on the UI thread and shows its position as
    ''' CurrentPos/MaxRecNo before refreshing the button states.
    ''' </summary>
    Private Sub DispData(ByVal objGoodsInfo As GoodsInfo)
        Call InitScreen(True)
        Call DispGoodsOutLine(objGoodsInfo.GoodsOutline)
        Call DispGoodsExhibit(objGoodsInfo.GoodsOtherSeller)
        Call DispGoodsDetail(objGoodsInfo.GoodsRegist)

        lblProcCont.Text = "処理件数：" & objcolGoods.CurrentPos & "/" & objcolGoods.MaxRecNo
        Call btnDispChange()
    End Sub

    Private Sub DispGoodsDetail(ByVal objGoodsDetail As GoodsRegist)

        ' A record without registration data leaves these fields as they are.
        If objGoodsDetail Is Nothing Then Exit Sub
        With objGoodsDetail

            txtISBN.Text = .ProductId
            txtPrice.Text = .ExhibitPrice
            txtSKU.Text = .SKU
            ' Stored condition codes 1–8 map to indexes 0–7, and 10 and 11 map to 8 and 9. Code 9
            ' or any other value falls back to index 3.
            Select Case .Condition
                Case 1
                    cmbCondition.SelectedIndex = 0 '概ね良い 
                Case 2
                    cmbCondition.SelectedIndex = 1 '良い 
                Case 3
                    cmbCondition.SelectedIndex = 2 'とても良い 
                Case 4
                    cmbCondition.SelectedIndex = 3 '非常に良い 
                Case 5
                    cmbCondition.SelectedIndex = 4 '同様 
                Case 6
                    cmbCondition.SelectedIndex = 5 'かなり悪い 
                Case 7
                    cmbCondition.SelectedIndex = 6 '悪い 
                Case 8
                    cmbCondition.SelectedIndex = 7 'とても悪い 
                Case 10
                    cmbCondition.SelectedIndex = 8 '概ね良い 商品に不備があります。(書き込み有り) 
                Case 11
                    cmbCondition.SelectedIndex = 9 '概ね良い 商品に不備があります。(ページ破損) 
                Case Else
                    cmbCondition.SelectedIndex = 3 '状態(デフォルト) 
            End Select

            txtComment.Text = .Coment
            '数量 
            txtQuantity.Text = .Quantity
            '予約注文受付フラグ 
            txtReserve.Text = .Reserve
            '海外配送フラグ 
            Select Case .AbroadShipping
                ' Codes 11–14 map to indexes 0–3 in the order shown; any other value leaves the
                ' current selection unchanged.
                Case 11
                    cmbOverSeaDeliv.SelectedIndex = 0 '01本日発送商品(国内限定) 
                Case 12
                    cmbOverSeaDeliv.SelectedIndex = 1 '03サイズ規格内小型商品(国内限定) 
                Case 13
                    cmbOverSeaDeliv.SelectedIndex = 2 '04サイズ規格外小型商品(国内限定) 
                Case 14
                    cmbOverSeaDeliv.SelectedIndex = 3 '02サイズ規格外大型商品(国内限定) 
            End Select

        End With

    End Sub

    Private Sub DispGoodsExhibit(ByVal objGoodsExhibit As GoodsOtherSeller)
        Dim intCnt As Integer

        If objGoodsExhibit Is Nothing Then Exit Sub
        With objGoodsExhibit
            ' The total combines the used, collector and new offer counts.
            setCtrl(.UsedQuantity + .CollectorQuantity + .NewQuantity, txtTotalUsed)

            ' Every seller is passed on, but SellerExhibitDisp fills only the first five rows.
            For intCnt = 0 To objGoodsExhibit.OtherSellers.Count - 1
                SellerExhibitDisp(.OtherSellers(intCnt), intCnt)
            Next

        End With

    End Sub

    ''' <summary>
    ''' Called from serch on the worker thread, so each control is reached through setCtrl. The
    ''' image download here also runs off the UI thread.
    ''' </summary>
    Private Sub DispGoodsOutLine(ByVal objGoodsOutLine As GoodsOutline)
        Dim web As System.Net.WebClient
        Dim img As Bitmap
        Dim str As System.IO.Stream
        With objGoodsOutLine

            ' The title is cut to its first 28 characters.
            setCtrl(Mid(.Title, 1, 28), txtTitle)
            setCtrl(.Publisher, txtPublisher)
            setCtrl(.Author, txtAuthor)
            ' Label captions follow the genre; any genre not listed keeps the previous captions.
            If .Genre = "Book" Then
                setCtrl("出版社", lblPublisher)
                setCtrl("著者", lblAuthor)
            ElseIf .Genre = "Video" Then
                setCtrl("スタジオ", lblPublisher)
                setCtrl("監督", lblAuthor)
            ElseIf .Genre = "Music" Then
                setCtrl("レーベル", lblPublisher)
                setCtrl("アーティスト", lblAuthor)
            ElseIf .Genre = "Video Games" Then
                setCtrl("メーカー", lblPublisher)
                setCtrl("プラットフォーム", lblAuthor)
            ElseIf .Genre = "Classic" Then
                setCtrl("レーベル", lblPublisher)
                setCtrl("アーティスト", lblAuthor)
            ElseIf .Genre = "Software" Then
                setCtrl("メーカー", lblPublisher)
                setCtrl("プラットフォーム", lblAuthor)
            End If
            ' Shipping text containing 営業日 (business days) is prefixed with 出品者から (from the
            ' seller).
            If .ShippingState Like "*営業日*" Then
                setCtrl("出品者から" & .ShippingState, txtShipStatus) '出品者から3-4営業日以内に発送します。
            Else
                setCtrl(.ShippingState, txtShipStatus) '配送状況
            End If
            setCtrl(.PublicationDate, txtPublicationDate) '発売日
            setCtrl(Format(.Price, "#,###"), txtFormattedPrice)
            ' A rank of -1 is shown as an empty box.
            If .Rank = -1 Then
                setCtrl("", txtSalesRank) '売上ランキング 　
            Else

                setCtrl(Format(.Rank, "#,###"), txtSalesRank) '売上ランキング

            End If

            ' A zero rating or zero review count leaves the box untouched.
            If .Recommend <> 0 Then
                setCtrl(Format(.Recommend, "0.00"), txtAverageRating) '平均評価 
            End If

            If .Review <> 0 Then

                setCtrl(Format(.Review, "#,###"), txtTotalReviews) '総評価 

            End If

            web = New System.Net.WebClient
            ' Any download or decode failure is swallowed and the picture stays unchanged; the
            ' stream and client are closed either way.
            If objGoodsOutLine.ImageURL <> "" Then
                Try
                    str = web.OpenRead(objGoodsOutLine.ImageURL)
                    ' The bitmap keeps reading its stream, so it gets a copy in memory.
                    Dim data As New System.IO.MemoryStream
                    str.CopyTo(data)
                    img = New Bitmap(data)
                    setCtrl(img, picBook) '商品の画像 
                Catch E1 As Exception
                    ' 何もしない
                Finally
                    If str IsNot Nothing Then str.Close()
                    web.Dispose()
                End Try
            End If
            setCtrl(.ASIN, txtASIN) 'ASIN 
        End With
    End Sub

    ''' <summary>
    ''' Invoke is synchronous, so the worker waits until each update is applied. It also works when
    ''' called on the UI thread.
    ''' </summary>
    Private Sub setCtrl(ByVal obj As Object, ByVal Ctrl As Control)
        Dim SetTextCB As setTextCallback = New setTextCallback(AddressOf SetText)
        Me.Invoke(SetTextCB, New Object() {obj, Ctrl})
    End Sub

    '引数で渡されたコントロールのテキストに値をセットする   
    Private Sub SetText(ByVal obj As Object, ByVal Ctrl As Control)
        '文字列は「TextBox1.Text」への書き込みなので  
        '別スレッドからの書き込みの場合は  
        'マーシャリングして実行する  
        If TypeOf (obj) Is String And _
            TypeOf (Ctrl) Is Control Then
            ' Strings, Int32 and Double become the control's text. A value of any other type
            ' matched by no branch below, such as Long or Decimal, is ignored.
            Ctrl.Text = CStr(obj)
        ElseIf TypeOf (obj) Is Int32 And _
            TypeOf (Ctrl) Is Control Then
            Ctrl.Text = CStr(obj)
        ElseIf TypeOf (obj) Is Double And _
            TypeOf (Ctrl) Is Control Then
            Ctrl.Text = CStr(obj)
        ElseIf TypeOf (obj) Is Image And _
            TypeOf (Ctrl) Is PictureBox Then
            ' Images are applied only to a PictureBox.
            CType(Ctrl, PictureBox).Image = CType(obj, Image)
        ElseIf TypeOf (obj) Is Color And _
            TypeOf (Ctrl) Is Control Then

            ' A Color changes the text colour, not the text.
            Ctrl.ForeColor = CType(obj, Color)

        ElseIf obj Is Nothing And TypeOf (Ctrl) Is TextBox Then
            ' Nothing focuses a TextBox; Nothing sent to any other control does nothing.
            Ctrl.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Seller index 0–4 fills rows 1–5 of the offers table; higher indexes are ignored.
    ''' </summary>
    Private Sub SellerExhibitDisp(ByVal OtherSeller As OtherSeller, ByVal intRecNo As Integer)
        Select Case intRecNo
            Case 0

                setCtrl(OtherSeller.Price, lblShipPrice1)
                setCtrl(OtherSeller.DispCondition, lblShipCondition1)
                setCtrl(OtherSeller.SellerName, lblShipName1)
                setCtrl(OtherSeller.Feedback, lblShipRating1)
                setCtrl(OtherSeller.Comment, lblShipComment1)

            Case 1

                setCtrl(OtherSeller.Price, lblShipPrice2)
                setCtrl(OtherSeller.DispCondition, lblShipCondition2)
                setCtrl(OtherSeller.SellerName, lblShipName2)
                setCtrl(OtherSeller.Feedback, lblShipRating2)
                setCtrl(OtherSeller.Comment, lblShipComment2)


            Case 2

                setCtrl(OtherSeller.Price, lblShipPrice3)
                setCtrl(OtherSeller.DispCondition, lblShipCondition3)
                setCtrl(OtherSeller.SellerName, lblShipName3)
                setCtrl(OtherSeller.Feedback, lblShipRating3)
                setCtrl(OtherSeller.Comment, lblShipComment3)

            Case 3

                setCtrl(OtherSeller.Price, lblShipPrice4)
                setCtrl(OtherSeller.DispCondition, lblShipCondition4)
                setCtrl(OtherSeller.SellerName, lblShipName4)
                setCtrl(OtherSeller.Feedback, lblShipRating4)
                setCtrl(OtherSeller.Comment, lblShipComment4)

            Case 4

                setCtrl(OtherSeller.Price, lblShipPrice5)
                setCtrl(OtherSeller.DispCondition, lblShipCondition5)
                setCtrl(OtherSeller.SellerName, lblShipName5)
                setCtrl(OtherSeller.Feedback, lblShipRating5)
                setCtrl(OtherSeller.Comment, lblShipComment5)

        End Select

    End Sub

    Private Sub frmGoodsInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1–F10 insert the matching help text into the comment, and F12 saves as the save button
        ' does.
        Select Case e.KeyCode
            Case Keys.F1
                ' The text is inserted at the caret; any selected text is kept rather than
                ' replaced.
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp1.Text)
            Case Keys.F2
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp2.Text)
            Case Keys.F3
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp3.Text)
            Case Keys.F4
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp4.Text)
            Case Keys.F5
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp5.Text)
            Case Keys.F6
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp6.Text)
            Case Keys.F7
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp7.Text)
            Case Keys.F8
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp8.Text)
            Case Keys.F9
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp9.Text)
            Case Keys.F10
                txtComment.Text = txtComment.Text.Insert(txtComment.SelectionStart, txtHelp10.Text)
            Case Keys.F12
                ' The key event arguments are passed on as the click arguments.
                Call btnSave_Click(sender, e)
        End Select
    End Sub

End Class
