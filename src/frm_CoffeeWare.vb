' Donation dialog: the user picks an amount, and the button either shows the bank details dialog
' modally or opens a payment page for the chosen amount, depending on the display language. While
' this dialog is open, the magnifier form's default instance has TopMost turned off. On closing,
' TopMost is restored from the magnifier's public FormTopMost field, so the two forms share that
' field's state.
Public Class frm_CoffeeWare
    Private Sub frm_CoffeeWare_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cls_Language.prc_Set_Language()                                         '2020/01/28 追加
        ' 　寄付金額 選択されていないとき、振り込み先表示をクリックできない
        btn_Display_Bank.Enabled = False
        ' Setting the index from -1 to 0 raises SelectedIndexChanged, which re-enables the button
        ' disabled just above, so the dialog opens with the first amount selected and the button
        ' usable.
        lbx_Donate_List.SelectedIndex = 0

        'frm_CoffeeWareが開かれたら、frm_MagnifierをFALSEにする
        frm_Magnifier.TopMost = False
    End Sub

    ''' <summary>
    ''' FormTopMost holds the user's checkbox choice, so TopMost is restored only if the user had
    ''' asked for it; otherwise it stays False as set on load.
    ''' </summary>
    Private Sub frm_CoffeeWare_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'frm_CoffeeWareが閉じられる場合、最前面のパラメータを参照して
        ' 最前面が設定されているのならTRUEにセットする
        If frm_Magnifier.FormTopMost = True Then                                    '2020/02/04 追加
            frm_Magnifier.TopMost = True
        End If
    End Sub

    ''' <summary>
    ''' Nothing disables the button again, so once any amount is selected it stays enabled.
    ''' </summary>
    Private Sub lbx_Donate_List_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbx_Donate_List.SelectedIndexChanged
        ' 　金額にリストボックスで選択が行われたとき、
        '   　リストボックスで何かの項目が選択されていれば、
        '     振込先表示ボタンを有効にする
        If lbx_Donate_List.SelectedIndex > -1 Then btn_Display_Bank.Enabled = True
    End Sub

    Private Sub btn_Display_Bank_Click(sender As Object, e As EventArgs) Handles btn_Display_Bank.Click
        ' 　振込先表示ボタンが押されたとき、アドレス表示をおこなう。
        If cls_Language.Disp_Language = "JA" Then
            frm_BankInfo.ShowDialog()                                           '2020/01/28 追加
        Else
            Dim WebURL As String = ""                                           '2020/01/28 追加(ここから)
            ' Each case matches the list item at the same position, so adding an amount in the
            ' designer needs a matching case here.
            Select Case lbx_Donate_List.SelectedIndex
                Case 0
                    WebURL = "http://bravelor.com/software/CoffeeWare/05_PayPal_Donation.html"
                Case 1
                    WebURL = "http://bravelor.com/software/CoffeeWare/10_PayPal_Donation.html"
                Case 2
                    WebURL = "http://bravelor.com/software/CoffeeWare/15_PayPal_Donation.html"
                Case 3
                    WebURL = "http://bravelor.com/software/CoffeeWare/20_PayPal_Donation.html"
            End Select
            ' In .NET Framework, Process.Start with a web address opens it through the shell's
            ' default handler, normally the browser.
            Process.Start(WebURL)                                               '2020/01/28 追加(ここまで)

        End If

    End Sub
    'ラベルの色
    Private Sub btn_Display_Bank_MouseEnter(sender As Object, e As EventArgs) Handles btn_Display_Bank.MouseEnter
        btn_Display_Bank.BackColor = Color.Yellow
    End Sub
    'ラベルの色
    Private Sub btn_Display_Bank_MouseLeave(sender As Object, e As EventArgs) Handles btn_Display_Bank.MouseLeave
        btn_Display_Bank.BackColor = Color.Aquamarine
    End Sub
End Class
