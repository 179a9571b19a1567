' Handles keyboard shortcuts for two combo boxes, saves the timeout choice, opens a modal dialog
' and opens a PDF manual. The timeout handler and the dialog work through the same stored settings
' object via Util. After the dialog closes, InitScreen(False) runs so the form reflects any
' changed values.
Option Strict On

Imports System.Data.OleDb


Partial Public Class frmGoodsInfo
    Inherits System.Windows.Forms.Form

    Public Delegate Sub setTextCallback(ByVal obj As Object, ByVal Ctrl As Control)
    Public Delegate Sub setItemCallBack(ByVal Combo As ComboBox)


#Region "商品チェック"
    Private Sub cmbCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCondition.KeyDown
        ' Both the number pad and the top-row digit keys select. '0' maps to index 9, so the list
        ' must hold at least ten items, or setting the index throws.
        If e.KeyCode = Keys.NumPad1 Or e.KeyCode = Keys.D1 Then
            cmbCondition.SelectedIndex = 0
        ElseIf e.KeyCode = Keys.NumPad2 Or e.KeyCode = Keys.D2 Then
            cmbCondition.SelectedIndex = 1
        ElseIf e.KeyCode = Keys.NumPad3 Or e.KeyCode = Keys.D3 Then
            cmbCondition.SelectedIndex = 2
        ElseIf e.KeyCode = Keys.NumPad4 Or e.KeyCode = Keys.D4 Then
            cmbCondition.SelectedIndex = 3
        ElseIf e.KeyCode = Keys.NumPad5 Or e.KeyCode = Keys.D5 Then
            cmbCondition.SelectedIndex = 4
        ElseIf e.KeyCode = Keys.NumPad6 Or e.KeyCode = Keys.D6 Then
            cmbCondition.SelectedIndex = 5
        ElseIf e.KeyCode = Keys.NumPad7 Or e.KeyCode = Keys.D7 Then
            cmbCondition.SelectedIndex = 6
        ElseIf e.KeyCode = Keys.NumPad8 Or e.KeyCode = Keys.D8 Then
            cmbCondition.SelectedIndex = 7
        ElseIf e.KeyCode = Keys.NumPad9 Or e.KeyCode = Keys.D9 Then
            cmbCondition.SelectedIndex = 8
        ElseIf e.KeyCode = Keys.NumPad0 Or e.KeyCode = Keys.D0 Then
            cmbCondition.SelectedIndex = 9
        End If
    End Sub


    ''' <summary>
    ''' Digits 1 to 4 on either keypad select indexes 0 to 3, so D3 selects index 2. The list needs
    ''' at least four items. Any other key leaves the selection unchanged.
    ''' </summary>
    Private Sub cmbOverSeaDeliv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOverSeaDeliv.KeyDown
        If e.KeyCode = Keys.NumPad1 Or e.KeyCode = Keys.D1 Then
            cmbOverSeaDeliv.SelectedIndex = 0
        ElseIf e.KeyCode = Keys.NumPad2 Or e.KeyCode = Keys.D2 Then
            cmbOverSeaDeliv.SelectedIndex = 1
        ElseIf e.KeyCode = Keys.NumPad3 Or e.KeyCode = Keys.D3 Then
            cmbOverSeaDeliv.SelectedIndex = 2
        ElseIf e.KeyCode = Keys.NumPad4 Or e.KeyCode = Keys.D4 Then
            cmbOverSeaDeliv.SelectedIndex = 3
        End If
    End Sub

    Private Sub cmbTimeOut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTimeOut.SelectedIndexChanged
        ' The handler loads the whole settings object, changes only Timeout and saves it back, so
        ' the other stored values are kept. This event also fires when code sets the selection, so
        ' that writes the settings too.
        Dim info As InfoX = Util.LoadInfo()
        info.Timeout = CStr(cmbTimeOut.SelectedItem)
        Util.SaveInfo(info)
    End Sub
#End Region
    Private Sub btnEnvironment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnvironment.Click
        Try

            Dim frm As New frmInfo
            ' The dialog gets this form before ShowDialog blocks, so it can reach the form while
            ' it is open.
            frm.setGoodsInfo(Me)
            frm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            frm.Dispose()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "確認メッセージ")
        Finally
            ' This runs whether the dialog closed normally or threw.
            InitScreen(False)
        End Try

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Try
            ' CurrentDirectory is the process working directory, which may not be the executable's
            ' folder. If the file is missing, Process.Start throws and the message box shows the
            ' error.
            Dim path As String = Environment.CurrentDirectory & "\出品君マニュアル.pdf"
            Process.Start(path)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "確認メッセージ")
        End Try
    End Sub

End Class
