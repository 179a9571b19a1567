''' <summary>Start, settings dialog, version dialog, timeout and the LoadInfo fallback.</summary>
Public Class StartAndSettingsTests

    <Fact>
    Public Sub StartFillsTheWindowFromInfoXmlAndOpensTheDownloadPage()
        Dim info As InfoX = SellerInfo()
        info.Comment1 = "帯付き。"
        info.Timeout = "30"
        info.Condition = "5 コレクター商品 - ほぼ新品 "
        info.OverSea = "１３　アジア、北米、ヨーロッパ全域に配送可"
        info.CommentRegular = "丁寧に梱包します。"
        NewWorkFolder(info)

        Using form As frmGoodsInfo = OpenMain()
            Assert.Equal("帯付き。", TextOf(form, "txtHelp1"))
            Assert.Equal("30", TextOf(form, "cmbTimeOut"))
            ' The stored condition starting with 5 selects index 4, one below its leading digit.
            Assert.Equal(4, Ctl(Of ComboBox)(form, "cmbCondition").SelectedIndex)
            Assert.Equal("１３　アジア、北米、ヨーロッパ全域に配送可", TextOf(form, "cmbOverSeaDeliv"))
            Assert.Equal("丁寧に梱包します。", TextOf(form, "txtComment"))
            ' At start the program opens the download page, which shows up in the browser log.
            Assert.True(WaitFor(Function() BrowserLog().Contains(StartPage)))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsDialogSavesEncryptedAndRefreshesTheMainWindow()
        NewWorkFolder()
        Using main As frmGoodsInfo = OpenMain()
            Dim dialog As New frmInfo
            dialog.setGoodsInfo(main)
            dialog.Show()
            Ctl(Of TextBox)(dialog, "txtSellerID").Text = "A2SELLER00002"
            Ctl(Of TextBox)(dialog, "txtAmazonID").Text = "ekimae@example.com"
            Ctl(Of MaskedTextBox)(dialog, "txtPassword").Text = "ekimae-pass"
            Ctl(Of ComboBox)(dialog, "cmbCondition").SelectedIndex = 9
            Ctl(Of ComboBox)(dialog, "cmbOverSea").SelectedIndex = 1
            Ctl(Of RichTextBox)(dialog, "txtComment").Text = "水濡れなし。"
            Ctl(Of RadioButton)(dialog, "rdoNoHyphen").Checked = True
            ' btnReserve writes info.xml, hides the dialog and pushes the new values into the main
            ' window given by setGoodsInfo.
            Click(dialog, "btnReserve")
            Assert.False(dialog.Visible)

            Dim xml As String = File.ReadAllText("info.xml")
            Assert.Contains("ekimae@example.com", xml)
            ' The Amazon ID is stored readable, but the password never appears in plain text.
            Assert.DoesNotContain("ekimae-pass", xml)
            Assert.Equal(9, Ctl(Of ComboBox)(main, "cmbCondition").SelectedIndex)
            ' Shipping index 1 is the entry for all of Asia, and the main window takes it at once
            ' along with the condition and comment.
            Assert.Equal("１２　アジア全域に配送可", TextOf(main, "cmbOverSeaDeliv"))
            Assert.Equal("水濡れなし。", TextOf(main, "txtComment"))

            Dim again As New frmInfo
            again.setGoodsInfo(main)
            again.Show()
            ' A reopened dialog shows the password decrypted from info.xml, along with the other
            ' saved fields.
            Assert.Equal("ekimae-pass", TextOf(again, "txtPassword"))
            Assert.Equal("A2SELLER00002", TextOf(again, "txtSellerID"))
            Assert.True(Ctl(Of RadioButton)(again, "rdoNoHyphen").Checked)

            ' The title-bar close is refused; キャンセル closes.
            again.Close()
            Application.DoEvents()
            ' After Close the dialog is still visible, so the title-bar close did not take effect.
            Assert.True(again.Visible)
            Click(again, "btnCancel")
            Assert.False(again.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub VersionDialogShowsItsPictureAndReturnsToTheSettings()
        NewWorkFolder()
        Using dialog As New frmInfo
            dialog.Show()
            Click(dialog, "btnVersion")
            ' btnVersion shows the version window, whose close button brings back the settings
            ' dialog, still visible.
            Assert.True(dialog.Ver.Visible)
            Assert.NotNull(Ctl(Of PictureBox)(dialog.Ver, "pcbJalnenex").Image)
            Click(dialog.Ver, "btnClose")
            Assert.False(dialog.Ver.Visible)
            Assert.True(dialog.Visible)
            dialog.Ver.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub ChosenTimeoutIsKeptInInfoXml()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            ' Choosing 120 reaches info.xml by the time the window is disposed, and the next
            ' window starts with it.
            Ctl(Of ComboBox)(form, "cmbTimeOut").SelectedItem = "120"
        End Using
        Assert.Equal("120", Util.LoadInfo().Timeout)
        Using form As frmGoodsInfo = OpenMain()
            Assert.Equal("120", TextOf(form, "cmbTimeOut"))
        End Using
    End Sub

    <Fact>
    Public Sub LoadInfoReadsTheFieldsOfAFileTheSoapReaderRefuses()
        NewWorkFolder()
        File.WriteAllText("info.xml",
            "<SOAP-ENV:Envelope xmlns:SOAP-ENV=""http://schemas.xmlsoap.org/soap/envelope/"">" &
            "<SOAP-ENV:Body><a1:InfoX id=""ref-1"" xmlns:a1=""http://schemas.microsoft.com/clr/nsassem/OldTool/OldTool"">" &
            "<SellerID>A1SELLER00001</SellerID><AmazonID>mori@example.com</AmazonID><isNotHyphen>true</isNotHyphen>" &
            "</a1:InfoX></SOAP-ENV:Body></SOAP-ENV:Envelope>")
        ' The envelope names the type under another assembly's namespace. LoadInfo still reads the
        ' seller ID, Amazon ID and isNotHyphen flag from their elements.
        Dim info As InfoX = Util.LoadInfo()
        Assert.Equal("A1SELLER00001", info.SellerID)
        Assert.Equal("mori@example.com", info.AmazonID)
        Assert.True(info.isNotHyphen)
    End Sub

End Class
