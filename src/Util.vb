Imports System.IO
Imports System.Security.Cryptography
Imports System.IO.StreamReader
Imports System.Net
Imports System.Text


Public Class Util
    ''' <summary>
    ''' Holds seven category names, with "Books" both first and last.
    ''' </summary>
    Shared array As String() = New String() {"Books", "Music", "Video", "VideoGames", "Classical", "Software", "Books"}

    ''' <summary>
    ''' Built by copying the elements of array, so adding to or removing from list does not change
    ''' array.
    ''' </summary>
    Public Shared list As New ArrayList(array)

    'Cookie文字列
    Private Shared Cookie As String

    ''' <summary>
    ''' A single shared browser serves every navigation call below. SignInAmazonTop, GoURL,
    ''' getAnchorURL and SignIn each read whatever page the previous call left loaded, so they must
    ''' run in sequence on the thread that owns the control.
    ''' </summary>
    Friend Shared WithEvents Browser As New WebBrowser
    ''' <summary>
    ''' 暗号化するときに使用する鍵
    ''' </summary>
    Private Shared Key As String = "ENCRYPTION_KEY"

    ''' <summary>
    ''' 文字列を暗号化する
    ''' </summary>
    ''' <param name="str">暗号化する文字列</param>
    ''' <returns>暗号化された文字列</returns>
    Public Shared Function EncryptString(ByVal str As String) As String
        '文字列をByte型配列に変換する
        Dim strBytes As Byte() = Encoding.UTF8.GetBytes(str)

        'DESCryptoServiceProviderオブジェクトの作成
        Dim des As New DESCryptoServiceProvider()

        'Keyを設定する。Key プロパティには8バイト必要
        'パスワードから作成するときは、PasswordDeriveBytesを使用すると良い
        Dim keyBytes As Byte() = Encoding.UTF8.GetBytes(Key)
        ' DES needs an 8-byte key, so the UTF-8 key bytes are fitted to des.Key.Length by
        ' ResizeBytesArray. The same fitted bytes also become the IV, so DecryptString must derive
        ' both in exactly this way or decryption yields garbage or a padding error.
        des.Key = ResizeBytesArray(keyBytes, des.Key.Length)
        'IVを設定する
        des.IV = ResizeBytesArray(keyBytes, des.IV.Length)

        '暗号化する
        Dim encBytes As Byte()
        ' The ciphertext is gathered in memory and then turned into Base64, so the result is plain
        ' ASCII text that DecryptString can reverse.
        Using ms As New System.IO.MemoryStream()
            Using encStream As CryptoStream = New CryptoStream(ms, des.CreateEncryptor, CryptoStreamMode.Write)
                encStream.Write(strBytes, 0, strBytes.Length)
                ' FlushFinalBlock writes the last padded block into ms. Calling ToArray before it
                ' would return ciphertext without its final block, which would then fail to
                ' decrypt.
                encStream.FlushFinalBlock()
                encBytes = ms.ToArray()
            End Using
        End Using

        'Base64で文字列に変更して結果を返す
        Return System.Convert.ToBase64String(encBytes)

    End Function

    ''' <summary>
    ''' 暗号化された文字列を復号化する
    ''' </summary>
    ''' <param name="str">暗号化された文字列</param>
    ''' <returns>復号化された文字列</returns>
    Public Shared Function DecryptString(ByVal str As String) As String
        ' Declared outside the Try so the Finally block can reach them; any that were never
        ' assigned because an earlier step threw stay Nothing and are skipped there.
        Dim decStream As CryptoStream
        Dim msDec As MemoryStream
        Dim srDec As StreamReader
        Try
            '文字列をByte型配列に変換する
            Dim encBytes As Byte()
            Dim keyBytes As Byte()

            'DESCryptoServiceProviderオブジェクトの作成
            Dim des As New DESCryptoServiceProvider()

            'Keyを設定する。Key プロパティには8バイト必要
            'パスワードから作成するときは、PasswordDeriveBytesを使用すると良い
            keyBytes = Encoding.UTF8.GetBytes(Key)
            ' Must mirror the key and IV derivation in EncryptString exactly, since both sides
            ' rely on the same fitted bytes.
            des.Key = ResizeBytesArray(keyBytes, des.Key.Length)
            'IVを設定する
            des.IV = ResizeBytesArray(keyBytes, des.IV.Length)

            ' Input that is not valid Base64 throws here. A wrong key or corrupted data throws
            ' later, while ReadToEnd decrypts the final block. Both land in the Catch and give an
            ' empty string, so callers cannot tell a failure apart from an encrypted empty string.
            encBytes = Convert.FromBase64String(str)

            '復号化する
            msDec = New MemoryStream(encBytes)
            ' Decryption is lazy: bytes are pulled through the decryptor only as the StreamReader
            ' reads them.
            decStream = New CryptoStream(msDec, des.CreateDecryptor(), CryptoStreamMode.Read)
            srDec = New StreamReader(decStream, Encoding.UTF8)

            '結果を返す
            Return srDec.ReadToEnd()

        Catch ex As System.Exception
            '失敗した時は、空の文字列を返す
            Return ""
        Finally
            ' Each stream is closed on its own, reader first, and each close swallows its own
            ' exception so one failing close does not stop the others. Finally runs after the
            ' Return value has been read, so the result is already held.
            If srDec IsNot Nothing Then
                Try
                    srDec.Close()
                Catch ex2 As System.Exception
                End Try
            End If

            If decStream IsNot Nothing Then
                Try
                    decStream.Close()
                Catch ex2 As System.Exception
                End Try
            End If

            If msDec IsNot Nothing Then
                Try
                    msDec.Close()
                Catch ex2 As System.Exception
                End Try
            End If
        End Try

    End Function

    ''' <summary>
    ''' byte型配列のサイズを変更する
    ''' </summary>
    Private Shared Function ResizeBytesArray(ByVal bytes As Byte(), ByVal newSize As Integer) As Byte()
        ' A new array starts as all zeros, which the short-input branch relies on for padding.
        Dim newBytes As Byte() = New Byte(newSize - 1) {}
        ' Input that fits is copied to the front and the rest stays zero; for example, 5 bytes
        ' fitted to 8 leave positions 5 to 7 as 0.
        If bytes.Length <= newSize Then
            For i As Integer = 0 To bytes.Length - 1
                newBytes(i) = bytes(i)
            Next
        Else
            ' Longer input is folded by XOR-ing each byte into position i mod newSize. For
            ' example, 10 bytes fitted to 8 give newBytes(0) = b0 Xor b8, newBytes(1) = b1 Xor b9,
            ' and b2 through b7 unchanged.
            Dim j As Integer = 0
            For i As Integer = 0 To bytes.Length - 1
                newBytes(j) = newBytes(j) Xor bytes(i)
                j += 1
                If j >= newBytes.Length Then
                    j = 0
                End If
            Next
        End If
        Return newBytes
    End Function

    ''' <summary>
    ''' 予約注文の平均購入希望価格を取得する
    ''' </summary>
    Public Shared Function GetReservePrice(ByVal ASIN As String, ByVal Condition As Integer) As String
        ' Posts an ASIN and condition to the seller site, sending the cached cookie and Basic
        ' credentials, and pulls the bold text that follows the reserve-price label out of the
        ' returned HTML.
        Dim sendBuffer As Byte()
        Dim reqStm As System.IO.Stream
        Dim enc As System.Text.Encoding
        Dim streamreader As StreamReader
        Dim stream As Stream
        Dim ExhibitPassword As String
        Dim AmazonID As String
        Dim sendString As String
        Dim ConditionType As String

        ' Maps the numeric condition code to the form value: 1 to 4 are used grades, 5 to 8 are
        ' collectible grades, and 11 is new.
        Select Case Condition
            Case 1
                ConditionType = "used-mint"
            Case 2
                ConditionType = "used-verygood"
            Case 3
                ConditionType = "used-good"
            Case 4
                ConditionType = "used-acceptable"
            Case 5
                ConditionType = "collectible-mint"
            Case 6
                ConditionType = "collectible-verygood"
            Case 7
                ConditionType = "collectible-good"
            Case 8
                ConditionType = "collectible-acceptable"
            Case 11
                ConditionType = "new-new"
        End Select

        '送信するデータを作成する
        sendString = "sdp-sai-asin=" + ASIN + "&sdp-sai-condition-type=" + ConditionType + "&entry-point=&sdp-sai-condition-comments=&x=45&y=12"
        Dim authorizationString As String
        Dim PostURL As String
        ' The request goes to a fixed path under the SellerSiteUrl setting.
        PostURL = My.Settings.SellerSiteUrl + "/exec/varzea/sdp/sai-price/250-4398185-9078609"

        'WebRequestの作成

        Dim webreq As WebRequest = WebRequest.Create(PostURL)

        '文字コードを指定する
        enc = System.Text.Encoding.GetEncoding("Shift_JIS")
        ' The form body is encoded as Shift_JIS. ContentLength below is taken from this byte
        ' count, not from the string length, so the two must come from the same encoding.
        sendBuffer = enc.GetBytes(sendString)
        AmazonID = InfoSh.AmazonID
        ExhibitPassword = InfoSh.Password

        ' GetCookieString may drive a full browser sign-in, and it throws ApplicationException if
        ' it still cannot get a cookie, so this line can both block and fail.
        webreq.Headers.Add("Cookie", GetCookieString)

        ' Basic authorization is the UTF-8 bytes of "id:password" in Base64.
        Dim authorizationBytes As Byte() = Encoding.UTF8.GetBytes(AmazonID + ":" + ExhibitPassword)
        authorizationString = Convert.ToBase64String(authorizationBytes)
        webreq.Headers.Add("Authorization", "Basic " + authorizationString)

        'Content-Typeを指定
        webreq.ContentType = "application/x-www-form-urlencoded"
        'ContentLengthの設定
        webreq.ContentLength = sendBuffer.Length
        'メソッドにPOSTを指定
        webreq.Method = "POST"

        'POST送信するデータを書き込む
        reqStm = webreq.GetRequestStream()
        ' The body must be written and the stream closed before GetResponse, or the POST is sent
        ' incomplete.
        reqStm.Write(sendBuffer, 0, sendBuffer.Length)
        reqStm.Close()

        'タイムアウト時間を設定
        Dim timeout As Integer = 60000 'ミリ秒単位で指定(60秒)
        ' Set after the body is written, so the 60-second limit governs waiting for the response.
        webreq.Timeout = timeout

        'サーバーからの応答を受信するためのWebResponseを取得
        Dim webres As HttpWebResponse = CType(webreq.GetResponse(), HttpWebResponse)
        '応答データを受信するためのStreamを取得
        stream = webres.GetResponseStream()
        '受信して表示
        streamreader = New StreamReader(stream, System.Text.Encoding.UTF8)
        ' The response is decoded as UTF-8 even though the request was sent as Shift_JIS.
        Dim s As String = streamreader.ReadToEnd()
        '閉じる
        streamreader.Close()
        webres.Close()
        '価格は何情報?
        If InStr(1, s, "予約注文の平均購入希望価格", CompareMethod.Text) > 0 Then

            Dim strMinPrice() As String
            ' Splits on "<B>" without regard to case. The price is taken only when the label sits
            ' in the next-to-last piece, meaning the price is the last bold text on the page. For
            ' example, "...予約注文の平均購入希望価格 <B>￥1,200</B>..." gives a last piece of "￥1,200</B>...",
            ' which the split on "</B>" reduces to "￥1,200".
            strMinPrice = Split(s, "<B>", -1, CompareMethod.Text)
            If InStr(strMinPrice(strMinPrice.Length - 2), "予約注文の平均購入希望価格", CompareMethod.Text) > 0 Then
                strMinPrice = Split(strMinPrice(strMinPrice.Length - 1), "</B>", -1, CompareMethod.Text)
                Return strMinPrice(0)
            Else
                ' Returns the text "予約注文無し" instead of throwing, so callers always get a display
                ' string.
                Return "予約注文無し"
            End If
        Else
            Return "予約注文無し"

        End If

    End Function

    ''' <summary>
    ''' Returns the cached cookie header, fetching it on first use. If the fetch throws (signalled
    ''' by Nothing), it signs in through the browser and retries once, then throws. VB treats
    ''' Nothing as equal to "", so an unset cache and an empty cookie string both trigger a fetch.
    ''' </summary>
    Public Shared Function GetCookieString() As String
        Dim CookieString As String
        If Cookie = "" Then
            CookieString = GetCookieWebReq()
            If CookieString Is Nothing Then
                'WEBから取得できなかった場合

                'Amazonにログインし、cookieを取得
                SignInAmazonTop()

                CookieString = GetCookieWebReq()
                If CookieString Is Nothing Then
                    Throw New ApplicationException("Cookieを取得できません。Amazonサイトにログインしてください。")
                End If

            End If
            ' Cached for every later request in the process; nothing in this class clears it.
            Cookie = CookieString
        Else
            CookieString = Cookie
        End If
        Return CookieString
    End Function

    'WebRequestから取得する
    Private Shared Function GetCookieWebReq() As String
        ' Requests the seller account page with a fresh cookie container and builds a header
        ' string from the session cookies the browser sign-in has made available. It returns ""
        ' when none of the wanted cookies are present, and Nothing when the request throws.
        Dim CookieString As String


        Try

            '起点となるURIへのリクエストを行う
            'Cookieを格納するためのCookieContainerオブジェクトを作成
            Dim cc As New CookieContainer()

            'Cookie取得URL
            Dim strURL As String
            strURL = My.Settings.SellerSiteUrl + "/exec/varzea/subst/your-account/manage-your-seller-account.html"

            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

            'HttpWebRequest作成
            Dim req As HttpWebRequest = WebRequest.Create(strURL)

            ' Attaching a container makes the response's Set-Cookie values land in
            ' req.CookieContainer, which is read back below.
            req.CookieContainer = New System.Net.CookieContainer
            req.CookieContainer.Add(cc.GetCookies(req.RequestUri))

            ' 10-second limit, so a dead site quickly yields Nothing and pushes GetCookieString
            ' into the browser sign-in.
            req.Timeout = 10000

            'サーバーからの応答を受信するためのWebResponseを取得
            Dim res As HttpWebResponse = req.GetResponse()

            '必要な情報が取得できているか確認
            Dim cookies As CookieCollection = req.CookieContainer.GetCookies(req.RequestUri)

            CookieString = ""
            For Each ck As System.Net.Cookie In cookies
                ' The site-specific ubid cookie is renamed so it is sent under the name ubid-main.
                If ck.Name = "ubid-acbjp" Then
                    ck.Name = "ubid-main"
                End If
                ' Only these three cookies are kept, joined as "name=value; name=value". For
                ' example, ubid-main=A and session-id=B give "ubid-main=A; session-id=B".
                If ck.Name = "ubid-main" Or ck.Name = "session-id" Or ck.Name = "session-id-time" Then
                    If CookieString = "" Then
                        CookieString += ck.Name + "=" + ck.Value
                    Else
                        CookieString = String.Concat(CookieString, "; ", ck.Name, "=", ck.Value)
                    End If
                End If
            Next
            res.Close()
        Catch ex As System.Exception
            ' Nothing is the signal GetCookieString uses to attempt a sign-in.
            CookieString = Nothing
        End Try

        Return CookieString
    End Function


    'POST送信の際に、色々確認できないため、Amazonのトップページからログインするように変更
    Public Shared Sub SignInAmazonTop()

        '   AMAZONのトップページにアクセスする
        '   サインイン画面に移動する
        '   サインイン情報を入力してログインする


        Browser.ScriptErrorsSuppressed = True

        ' An ID containing "<" is cut down to the text between the first "<" and the next ">"; for
        ' example, "abc <xyz>" becomes "xyz".
        Dim AmazonId As String = InfoSh.AmazonID
        If AmazonId.Contains("<") Then
            AmazonId = AmazonId.Split("<")(1).Trim
            AmazonId = AmazonId.Split(">")(0).Trim
        End If

        Dim clickElement As HtmlElement
        Dim strIdEle As HtmlElement
        Dim strPasswdEle As HtmlElement
        Dim doc As HtmlDocument

        ' Each GoURL blocks until the page has loaded, so the link lookups that follow see the new
        ' page.
        GoURL(Nothing, "http://www.amazon.co.jp/")

        ' The sign-in link is followed once, then followed again only if the new page also has
        ' one; getAnchorURL gives Nothing when no link matches.
        Dim url As String = getAnchorURL("サインイン")
        GoURL(Nothing, url)
        url = getAnchorURL("サインイン")
        If url IsNot Nothing Then
            GoURL(Nothing, url)
        End If

        doc = Browser.Document
        ' The scan stops as soon as the image "Continue" button is found, so inputs after it are
        ' never examined.
        For Each ele As HtmlElement In doc.getElementsByTagName("INPUT")
            If (ele.GetAttribute("name") = "email") Then
                strIdEle = ele
            ElseIf (ele.GetAttribute("name") = "password") Then
                strPasswdEle = ele
            ElseIf (ele.GetAttribute("name") = "action" And ele.GetAttribute("value") = "sign-in") Then
                ele.SetAttribute("CHECKED", "-1")
            ElseIf (ele.GetAttribute("type") = "image" And ele.GetAttribute("value") = "Continue") Then
                clickElement = ele
            End If
            If clickElement IsNot Nothing Then
                Exit For
            End If
        Next

        ' The values are set in the DOM, then GoURL clicks the button, which submits the form and
        ' waits for the result page.
        strIdEle.SetAttribute("value", AmazonId)
        strPasswdEle.SetAttribute("value", InfoSh.Password)
        GoURL(clickElement, Nothing)


    End Sub

    ''' <summary>
    ''' Either navigates to _URL or clicks ClickElement, then pumps messages until the page is
    ''' loaded. It then handles two known pages: a re-sign-in prompt goes to SignIn, which calls
    ''' back into GoURL, and the sign-in-complete page follows its seller-account link by calling
    ''' GoURL again.
    ''' </summary>
    Public Shared Sub GoURL(ByVal ClickElement As HtmlElement, ByVal _URL As String)
        '機能     :URL移動、とGO Sleepの後、Docをロードする
        '引数     : ClickElement or mstrGoURL
        '戻り値   : なし
        '機能説明 : 対象URLへ移動する。URLエレメントがある場合は、クリックでURL移動させる
        '　　　　     : URL移動後は、Sleepさせ、ブラウザのDocumentをロードする
        '　　　　     : URL移動できない場合には、Exceptionをスローする

        Dim m As Integer
        Dim strURL As String






        ' A non-Nothing element takes priority, so _URL is ignored whenever an element is passed.
        If ClickElement Is Nothing Then
            ''URLをクリックしない場合には、URL文字列をブラウザに設定する
            Browser.Navigate(_URL)
        ElseIf ClickElement IsNot Nothing Then
            '文字列がない（リンクの場合ではなく、要素のclickedをコールする
            ClickElement.InvokeMember("click")
        Else
            Throw New ApplicationException("GoURLエラー")
        End If

        'ブラウザが終了するまでループ（２００秒）させるだけ
        While True
            '待機する。
            System.Threading.Thread.Sleep(100)
            ' DoEvents lets the WebBrowser process its messages while this thread sleeps; without
            ' it IsBusy would not clear and the loop would run until the time-out.
            Application.DoEvents()
            If Not (Browser.IsBusy) AndAlso Browser.Document IsNot Nothing Then
                Exit While
            End If
            m = m + 1
            ' 2000 rounds of 100 ms is roughly 200 seconds before the time-out exception.
            If m > 2000 Then
                Throw New ApplicationException("Time Out GoURL")
            End If
        End While

        'サインインエラーのチェック
        'セキュリティ対策
        If Browser.Document.Body.InnerText Like "*ログインし直してください。*" Or _
            Browser.Document.Body.InnerText Like "*クレジットカードや個人情報などの保護のため、サインインしてください。*" Or _
            Browser.Document.Body.InnerText Like "*セキュリティ保護のため、もう一度サインインしてください。*" Then
            ' SignIn fills the form and calls GoURL, so a page that keeps asking to sign in again
            ' makes the two recurse.
            SignIn()

            'ダイレクトログインでは、サインイン後にこの画面が表示されるため、
            '　リンクをクリック
        ElseIf (Browser.Document.Body.InnerText Like "*サインイン完了です。以下のリンクをクリックして進んでください。*") Then
            ' Finds the first LI whose text mentions the seller account and takes the href of its
            ' first anchor.
            For Each ele As HtmlElement In Browser.Document.getElementsByTagName("LI")
                If ele.InnerText Like "*出品用アカウントへ*" Then
                    strURL = ele.getElementsByTagName("A")(0).GetAttribute("href")
                    Exit For
                End If
            Next
            ' If no such LI is found, strURL stays Nothing and is passed on as it stands.
            GoURL(Nothing, strURL)
        End If
        Return

    End Sub
    ''' <summary>
    ''' 指定した文字列を含むリンクのURLを取得する
    ''' </summary>
    ''' <param name="Text">リンクの文字列</param>
    Private Shared Function getAnchorURL(ByVal Text As String) As String
        ' Returns the href of the first anchor whose text contains Text, or Nothing if none does.
        ' Text goes into a Like pattern, so characters such as "?", "#" and "[" in it act as
        ' wildcards.
        For Each ele As HtmlElement In Browser.Document.getElementsByTagName("A")
            If ele.OuterText Like "*" + Text + "*" Then
                Return ele.GetAttribute("href")
            End If
        Next
    End Function


#Region "Common"
    ''' <summary>
    ''' サインイン画面でIDとパスワードを入力してサインインする
    ''' </summary>
    Public Shared Sub SignIn()
        Dim clickElement As HtmlElement
        Dim strIdEle As HtmlElement
        Dim strPasswdEle As HtmlElement
        Dim strAmazonID As String
        Dim strURL As String

        ' Works on whatever page GoURL last loaded.
        Dim doc As HtmlDocument = Browser.Document

        ' The ID field is matched by two exact names, and the password field by any name
        ' containing "password". The scan ends at the first submit or image input, so fields after
        ' the button are not filled.
        For Each ele As HtmlElement In doc.GetElementsByTagName("INPUT")
            If (ele.Name = "login_id") Or (ele.Name = "input-login-email") Then
                strIdEle = ele
            ElseIf ele.Name Like "*password*" Then
                strPasswdEle = ele
            ElseIf ele.GetAttribute("type") = "submit" Then
                clickElement = ele
            ElseIf ele.GetAttribute("type") = "image" Then
                clickElement = ele
            ElseIf ele.GetAttribute("value") = "existing" Then
                ' Checks the input whose value is "existing", selecting that option before
                ' submitting.
                ele.SetAttribute("CHECKED", "-1")
            End If
            If clickElement IsNot Nothing Then
                Exit For
            End If
        Next

        strAmazonID = InfoSh.AmazonID
        '2011年なぜかトリム必要になった
        If strAmazonID.Contains("<") Then
            ' Same trimming of an "<...>" wrapped ID as in SignInAmazonTop.
            strAmazonID = strAmazonID.Split("<")(1).Trim
            strAmazonID = strAmazonID.Split(">")(0).Trim
        End If
        strIdEle.SetAttribute("value", strAmazonID)
        strPasswdEle.SetAttribute("value", InfoSh.Password)

        ' The first form's action is passed along, but GoURL uses it only when no button was
        ' found; in that case it navigates to the action rather than submitting the fields.
        strURL = doc.GetElementsByTagName("FORM")(0).GetAttribute("action")

        GoURL(clickElement, strURL)


    End Sub
#End Region

#Region "Exhibt"
    '出品用
    'セラーIDから、セラー名を取得する
    Public Shared Function GetSellerName(ByVal strSellerID As String) As String
        Dim AWS_ACCESS_KEY_ID As String = "YOUR_AWS_ACCESS_KEY_ID"
        Dim ASSOCIATE_TAG As String = "YOUR_ASSOCIATE_TAG"

        Dim AWS_SECRET_KEY As String = "YOUR_AWS_SECRET_KEY"

        Dim MARKETPLACE As Amazon.ECS.AmazonECSLocale = Amazon.ECS.AmazonECSLocale.JP

        ' The query client targets the JP locale and signs requests with the secret key.
        Dim ECS As Amazon.ECS.AmazonECS = New Amazon.ECS.Query.AmazonECSQuery(AWS_ACCESS_KEY_ID, ASSOCIATE_TAG, MARKETPLACE, AWS_SECRET_KEY)

        Dim Req As New Amazon.ECS.Model.SellerLookupRequest
        ' Exactly one seller ID is looked up.
        Req.SellerId.Add(strSellerID)


        Dim Res As Amazon.ECS.Model.SellerLookupResponse = ECS.SellerLookup(Req)

        ' Returns the nickname of the first matching seller, or a not-found message string instead
        ' of throwing.
        If Res.Sellers.Count > 0 AndAlso Res.Sellers(0).Seller.Count > 0 Then
            Return Res.Sellers(0).Seller(0).Nickname
        End If

        Return "セラー番号が見つかりません。"
    End Function

    'アマゾンファイルアップロードプロ　vendornetへアップロード

    '　アマゾン出品ツールへアップロードできるかで確認したほうがいいのかな

    Public Shared Function AMPChecck(ByVal strUserID As String, ByVal strAMTPassWd As String) As Boolean
        ' Checks an upload ID and password by calling the modify-only upload endpoint with the
        ' cached cookie and Basic credentials, without a body. The result is False if the response
        ' mentions "パスワード" or if anything throws, such as an HTTP error status from GetResponse.
        Try

            Dim strPostURL As String
            Dim webreq As WebRequest

            strPostURL = My.Settings.UploadSiteUrl + "/exec/panama/seller-admin/catalog-upload/modify-only"
            'WebRequestの作成
            webreq = WebRequest.Create(strPostURL)

            'POST
            webreq.Headers.Add("Cookie", GetCookieString)
            ' These custom headers match those sent by UpLoadExe, so the check looks like a real
            ' upload request.
            webreq.Headers.Add("UploadFor", "Marketplace")
            webreq.Headers.Add("FileFormat", "TabDelimited")

            Dim _UserPassword As String = strUserID + ":" + strAMTPassWd

            ' Credentials are encoded with the system ANSI code page here, whereas UpLoadExe and
            ' GetReservePrice use UTF-8.
            Dim authorizationBytes As Byte() = System.Text.Encoding.Default.GetBytes(_UserPassword)
            Dim authorizationString As String = Convert.ToBase64String(authorizationBytes)

            webreq.Headers.Add("Authorization", "Basic " + authorizationString)

            ' No Method is set, so the request uses WebRequest's default of GET.
            Dim webres As HttpWebResponse = CType(webreq.GetResponse(), HttpWebResponse)
            '応答データを受信するためのStreamを取得
            Dim stream As Stream = webres.GetResponseStream()
            '受信して表示

            Dim sr As New StreamReader(stream, System.Text.Encoding.Default)
            Dim s As String = sr.ReadToEnd()

            'このメッセージが表示されたら、パスワードが異なる
            '"パスワードが異なります"
            '閉じる

            sr.Close()
            stream.Close()

            ' Any occurrence of "パスワード" in the page, in any context, is treated as a rejected
            ' password.
            If InStr(s, "パスワード", CompareMethod.Text) > 0 Then
                AMPChecck = False
                Exit Function

            Else

                AMPChecck = True

            End If

        Catch ex As Exception
            AMPChecck = False
        End Try


    End Function

    '主に、情報取得時に呼び出される。
    Public Shared Sub SaveInfo(ByVal info As InfoX)
        ' The file lives in the current working directory, not the executable's folder, so saving
        ' and loading must run with the same working directory.
        Dim filename As String
        filename = System.IO.Directory.GetCurrentDirectory() + "\info.xml"

        If System.IO.File.Exists(filename) Then
            ' The old file is deleted before OpenOrCreate, so the new output never carries
            ' trailing bytes left over from a longer earlier file.
            System.IO.File.Delete(filename)
        End If

        ' The shared copy of the settings is updated before writing, so it changes even if the
        ' file write then fails.
        InfoSh.setInfo(info)


        Dim fs As New System.IO.FileStream(filename, _
           System.IO.FileMode.OpenOrCreate)


        Dim sc As New _
            System.Runtime.Serialization.StreamingContext( _
               System.Runtime.Serialization.StreamingContextStates.File)




        ' The SOAP formatter writes an XML envelope, which is what lets LoadInfo fall back to
        ' reading fields by element name.
        Dim f As New _
           System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, sc)

        'オブジェクトの直列化

        f.Serialize(fs, info)


        fs.Close()

    End Sub

    Public Shared Function LoadInfo() As InfoX


        ' OpenOrCreate creates an empty file when none exists; deserializing that fails and leads
        ' into the fallback below.
        Dim fs1 As New System.IO.FileStream(System.IO.Directory.GetCurrentDirectory() + "\info.xml", _
            System.IO.FileMode.OpenOrCreate)


        Dim sc1 As New _
            System.Runtime.Serialization.StreamingContext(System.Runtime.Serialization.StreamingContextStates.File)


        Dim f1 As New _
           System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, sc1)


        Dim oDeserialize2 As InfoX
        Try

            ' On success, the object is returned exactly as serialized.
            oDeserialize2 = f1.Deserialize(fs1)
            fs1.Close()
            Return oDeserialize2
        Catch ex As Exception
            ' The stream is closed before the same file is reopened through XmlDocument.
            fs1.Close()

            Try


                oDeserialize2 = New InfoX

                Dim dom As New System.Xml.XmlDocument()
                dom.Load(System.IO.Directory.GetCurrentDirectory() + "\info.xml")
                Dim root As System.Xml.XmlElement = dom.DocumentElement()
                Dim oChildNode As System.Xml.XmlNode
                ' In SOAP formatter output, the root is the Envelope, its first child the Body,
                ' and the Body's first child the serialized object, whose children are its fields.
                oChildNode = root.ChildNodes(0).ChildNodes(0)

                Dim oType As System.Type
                ' Resolved by full name at run time; GetFields returns only public fields.
                oType = System.Type.GetType("SyuppinKun.InfoX")
                Dim aFieldInfo As System.Reflection.FieldInfo()
                aFieldInfo = oType.GetFields()
                Dim iType As Integer
                Dim iChildNode As Integer
                Dim MyTypeName As String
                ' Each public field is matched to the child element of the same name. Fields with
                ' no matching element keep their values from New InfoX, so a file whose elements
                ' only partly match still loads the fields it has.
                For iType = 0 To aFieldInfo.Length - 1
                    'フィールド名と一致するノードがある場合のみ値をセットする
                    For iChildNode = 0 To oChildNode.ChildNodes.Count - 1

                        If aFieldInfo(iType).Name = oChildNode.ChildNodes(iChildNode).Name Then
                            '==========================================================
                            '　ノードが存在する場合
                            '　　　型別に、グループ化し、フィールドに値をセットする
                            '==========================================================
                            Try

                                ' Only String, Int32, Double, DateTime and Boolean fields are
                                ' converted; fields of other types keep their defaults.
                                MyTypeName = aFieldInfo(iType).FieldType.Name
                                Select Case MyTypeName
                                    Case "String"
                                        aFieldInfo(iType).SetValue(oDeserialize2, oChildNode.ChildNodes(iChildNode).FirstChild.Value)
                                    Case "Int32"
                                        ' CType uses VB conversion rules, so "12" becomes 12 and
                                        ' text that cannot be converted throws into ex6, which
                                        ' leaves that field at its default.
                                        aFieldInfo(iType).SetValue(oDeserialize2, CType(oChildNode.ChildNodes(iChildNode).FirstChild.Value, Integer))
                                    Case "Double"
                                        aFieldInfo(iType).SetValue(oDeserialize2, CType(oChildNode.ChildNodes(iChildNode).FirstChild.Value, Double))
                                    Case "DateTime"
                                        aFieldInfo(iType).SetValue(oDeserialize2, CType(oChildNode.ChildNodes(iChildNode).FirstChild.Value, Date))
                                    Case "Boolean"
                                        aFieldInfo(iType).SetValue(oDeserialize2, CType(oChildNode.ChildNodes(iChildNode).FirstChild.Value, Boolean))
                                End Select
                            Catch ex6 As Exception

                            End Try

                        End If
                    Next
                Next

                Return oDeserialize2
            Catch ex2 As Exception
                ' If even the XML fallback fails, for example on the empty file OpenOrCreate made,
                ' a default InfoX is returned, so LoadInfo never throws here.
                Dim newInfo As New InfoX
                Return newInfo
            End Try
        End Try


    End Function


    'アップロードＥＸＥコマンドを実行する
    Private Shared Sub UpLoadExe(ByVal strFileName As String, ByVal intRequestType As Integer)
        ' Reads the named file from the working directory and POSTs its whole text to the upload
        ' endpoint chosen by intRequestType, with the cached cookie and Basic credentials. It
        ' throws ApplicationException unless the response contains "SUCCESS".
        Dim sendBuffer As Byte()

        Dim PostURL As String
        Dim ExhibitPassword As String
        Dim AmazonID As String
        Dim reqStm As System.IO.Stream
        Dim sendString As String
        Dim authorizationString As String

        'DialogBoxが表示され、アップロードできない場合　商品毎にアカウント情報を取得することが望ましい
        AmazonID = InfoSh.AmazonID
        ExhibitPassword = InfoSh.Password


        sendString = ""
        Dim sr As New StreamReader(System.IO.Directory.GetCurrentDirectory() + "\" + strFileName, System.Text.Encoding.Default)
        ' Each line is re-joined with vbCrLf, so the body always ends in CRLF whatever line
        ' endings the file used.
        While sr.Peek <> -1
            sendString += sr.ReadLine() + vbCrLf
        End While
        sr.Close()
        sr = Nothing

        '送信するデータを作成する

        'WebRequestの作成

        Select Case intRequestType

            ' Case 1　新規 ＆　更新
            Case 1
                ' Type 1 is add-modify-delete, 2 is modify-only, and 3 is purge-replace.
                PostURL = My.Settings.UploadSiteUrl + "/exec/panama/seller-admin/catalog-upload/add-modify-delete"
                '    Case 2 更新
            Case 2
                PostURL = My.Settings.UploadSiteUrl + "/exec/panama/seller-admin/catalog-upload/modify-only"

            Case 3
                PostURL = My.Settings.UploadSiteUrl + "/exec/panama/seller-admin/catalog-upload/purge-replace"
        End Select


        ' Encoded with the system ANSI code page, and ContentLength comes from these bytes.
        sendBuffer = System.Text.Encoding.Default.GetBytes(sendString)
        Dim webreq2 As HttpWebRequest = WebRequest.Create(PostURL)
        'POST
        webreq2.Headers.Add("Cookie", GetCookieString)
        webreq2.Headers.Add("UploadFor", "Marketplace")
        webreq2.Headers.Add("FileFormat", "TabDelimited")



        '文字コードを指定
        Dim authorizationBytes As Byte() = Encoding.UTF8.GetBytes(AmazonID + ":" + ExhibitPassword)
        authorizationString = Convert.ToBase64String(authorizationBytes)


        webreq2.Headers.Add("Authorization", "Basic " + authorizationString)

        'POSTメソッドを指定
        webreq2.Method = "POST"

        'Content-Typeを指定
        webreq2.ContentType = "text/xml"
        'ContentLengthの設定
        webreq2.ContentLength = sendBuffer.Length

        'TimeOutは10分
        webreq2.Timeout = 600000

        'POST送信するデータを書き込む
        reqStm = webreq2.GetRequestStream()
        reqStm.Write(sendBuffer, 0, sendBuffer.Length)
        reqStm.Close()

        'サーバーからの応答を受信するためのWebResponseを取得
        Dim webres As WebResponse = webreq2.GetResponse()
        '応答データを受信するためのStreamを取得
        Dim resStm As System.IO.Stream = webres.GetResponseStream()
        '受信して表示
        Dim sr2 As New System.IO.StreamReader(resStm, System.Text.Encoding.UTF8)
        Dim s As String = sr2.ReadToEnd()

        '閉じる
        sr2.Close()
        resStm.Close()
        webres = Nothing
        webreq2 = Nothing

        ' The check ignores case, so any occurrence of "success" in the reply counts as success.
        If InStr(s, "SUCCESS", CompareMethod.Text) = 0 Then

            Dim strErrMsg As String = "アップロードにてエラーが発生しました。" + vbCrLf + _
                "アマゾンのウェブサービスにて不具合が発生している可能性があります。時間をあけてから再度アップロードを行ってください。" + _
                vbCrLf + "ファイル名：" + strFileName
            Throw New ApplicationException(strErrMsg)
        End If

    End Sub

    '新規出品用　出品用ファイル作成とアップロード
    Public Shared Sub ExhibitUpload(ByVal Frm As Form, ByVal colobjGoods As Microsoft.VisualBasic.Collection, ByVal strFileName As String)
        ' Writes the goods into a tab-delimited file with a nine-column header, then uploads it
        ' through UpLoadExe as type 1 (add-modify-delete).
        Dim objGoods As Goods
        Dim sw As StreamWriter


        '必要な情報をファイル出力 
        sw = New StreamWriter(System.IO.Directory.GetCurrentDirectory() + "\" + strFileName, False, Text.Encoding.GetEncoding(932))
        'ヘッダー部分
        sw.Write("Product-id" + vbTab)
        ' The header names and their order must match the field order written for each item below.
        sw.Write("Product-id-type" + vbTab)
        sw.Write("Sku" + vbTab)
        sw.Write("Item-condition" + vbTab)
        sw.Write("Price" + vbTab)
        sw.Write("Item-note" + vbTab)
        sw.Write("Quantity" + vbTab)
        sw.Write("Add-Delete" + vbTab)
        sw.WriteLine("Will-Ship-Internationally")

        'コレクションをループして、すべての商品をアップロードする
        For Each objGoods In colobjGoods


            With objGoods
                sw.Write(.ProductId + vbTab)
                ' & converts non-string values to text, whereas + applied to a non-string value
                ' would attempt numeric addition.
                sw.Write(.ProductIdType & vbTab)
                sw.Write(.SKU + vbTab)
                sw.Write(.Condition & vbTab)
                ' Quantity is always written as "1" and Add-Delete as an empty column.
                sw.Write(.CurrentPrice & vbTab)
                'Item-note
                sw.Write(.Comment + vbTab)
                'Quantity
                sw.Write("1" + vbTab)
                'Add-Delete
                sw.Write(vbTab)
                'Will-Ship-Internationally()
                '海外発送の可否を記載するようにする。
                sw.WriteLine(.OverSeaShip)

            End With
        Next

        ' Closing flushes the buffered rows to disk, which must happen before UpLoadExe reads the
        ' file back.
        sw.Close()

        'uploadする
        UpLoadExe(strFileName, 1)


    End Sub

#End Region


End Class
