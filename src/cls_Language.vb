' Picks Japanese or English from the current culture and writes the matching captions, description
' and donation choices into the default instances of the donation form and, in Japanese mode only,
' the bank transfer form. prc_Set_Language is the only public method: it stores the choice in
' Disp_Language, then calls exactly one private display routine. The public message fields come in
' JA/EN pairs, and Disp_Language tells callers which member of each pair fits the current choice.
''' <summary>
''' Although the class inherits frm_CoffeeWare, its display routines write through the form names,
''' which in Visual Basic resolve to the default form instances, so the texts land on those
''' instances rather than on this object.
''' </summary>
Public Class cls_Language
    Inherits frm_CoffeeWare
    '--------------------------------------------------
    '  Common Function in Class Level
    '--------------------------------------------------
    Public Disp_Language As String

    ''' <summary>
    ''' Each message exists as a Japanese and an English field with the same prefix, so a caller can
    ''' pick one by checking Disp_Language.
    ''' </summary>
    Public Msg_Click_JA As String = "［履歴 取得］ボタンをクリックしてください"
    Public Msg_Click_EN As String = "Click [Get History] button"

    Public Msg_NotFound_JA As String = "履歴情報が見つかりませんでした。"
    Public Msg_NotFound_EN As String = "History info not found."

    Public Msg_NoHistry_JA As String = "現時点では履歴がありません。"
    Public Msg_NoHistry_EN As String = "No Histroy info at this time."

    ''' <summary>
    ''' Both variants start with a space, so a count placed in front of them stays separated, e.g.
    ''' "3" &amp; Msg_Found_EN gives "3 records found."
    ''' </summary>
    Public Msg_Found_JA As String = " 件、見つかりました。"
    Public Msg_Found_EN As String = " records found."

    Public Msg_RightClick_JA As String = "右クリックでコンテキストメニュー表示"
    Public Msg_RightClick_EN As String = "Display Context Menu by Right-Click"
    '--------------------------------------------------
    '  Common Subroutine in Class Level
    '--------------------------------------------------
    Public Sub prc_Set_Language()
        ' Lower-casing makes the test case-insensitive: "ja-JP" becomes "ja-jp" and matches, while
        ' any other name, such as "en-us" or "zh-tw", falls through to English.
        Dim prv_Culture As String = Globalization.CultureInfo.CurrentCulture.Name.ToLower
        If prv_Culture = "ja-jp" Then
            ' Disp_Language is set before the display call, so it already holds the choice while
            ' the form texts are being written.
            Disp_Language = "JA"
            Call prc_Display_Japanese()
        Else
            Disp_Language = "EN"
            Call prc_Display_English()
        End If
    End Sub
    '--------------------------------------------------
    '  CoffeeWare
    '--------------------------------------------------
    Private Sub prc_Display_Japanese()
        ' Writes to the default frm_CoffeeWare instance, so the texts appear only if that same
        ' instance is the one shown.
        With frm_CoffeeWare
            .Text = "CoffeeWare のご案内"
            '
            .lbl_Select.Text = "寄付金額をお選びください"
            '
            .lbl_Description.Text =
                 "　　本ソフトウェアは、見本工房が開発・公開しているフリーウェアです。" & vbCrLf &
                 "　　どなたでも無料でお使いいただけます。" & vbCrLf &
                 vbCrLf &
                 "　　とはいえ、ソフトウェア開発にはそれなりに工数がかかります。" & vbCrLf &
                 "　　そこで、本ソフトを 「コーヒー ウェア」と名づけて、" & vbCrLf &
                 "　　皆さまからのご寄付をお願いすることにしました。" & vbCrLf &
                 vbCrLf &
                 "　　このソフトを気に入っていただき、開発者の労をねぎらおうとのお気持ちがあれば、" & vbCrLf &
                 "　　コーヒー１杯分（あるいはもう少し）のご寄付をお願いいたします。" & vbCrLf &
                 vbCrLf &
                 "　　皆さまのご支援・ご協力に感謝いたします。　　　　　　　　見本工房：山田太郎"
            '
            .lbx_Donate_List.Items.Clear()
            ' Items.Clear runs before these four adds, so repeated calls still leave exactly four
            ' entries.
            .lbx_Donate_List.Items.Add("    500円  -  コーヒー１杯")
            .lbx_Donate_List.Items.Add("  1,000円  -  コーヒー２杯")
            .lbx_Donate_List.Items.Add("  1,500円  -  コーヒーとケーキ")
            .lbx_Donate_List.Items.Add("  2,000円  -  たくさんの寄付")
            '
            .btn_Display_Bank.Text = "　　　振込先 表示   "
        End With
        '
        With frm_BankInfo
            ' Only this Japanese routine fills frm_BankInfo, so the bank dialog is localized in
            ' Japanese mode alone.
            .Text = "振込先"
            '
            .lbl_Thanks_Heading.Text = "　　「コーヒーウェア」の趣旨にご賛同いただき、誠にありがとうございます。　コーヒー代（寄付金）の振り込み先は、下記のとおりです。"
            '
            .grp_Donate_Fee.Text = "　お選びいただいた寄付金額"
            .lbl_Donate_Fee.Text = "寄付金額"
            '
            .grp_BankInfo.Text = "　ゆうちょ銀行（普通預金）"
            .lbl_Header_Left.Text = "ゆうちょ銀行から振込"
            .lbl_Header_L1_A.Text = "記号："
            .lbl_Header_L1_B.Text = "00000"
            .lbl_Header_L2_A.Text = "番号："
            .lbl_Header_L2_B.Text = "00000000"
            .lbl_Header_L3_A.Text = "名義："
            .lbl_Header_L3_B.Text = "ヤマダ　タロウ"
            '
            .lbl_Header_Right.Text = "他行から振込"
            .lbl_Header_R1_A.Text = "店名："
            .lbl_Header_R1_B.Text = "〇〇〇（ゼロゼロゼロ）"
            .lbl_Header_R2_A.Text = "店番："
            .lbl_Header_R2_B.Text = "000"
            .lbl_Header_R3_A.Text = "口座："
            .lbl_Header_R3_B.Text = "0000000"
            .lbl_Header_R4_A.Text = "名義："
            .lbl_Header_R4_B.Text = "ヤマダ　タロウ"
            '
            .grp_Mail.Text = "お礼メールの宛先"
            .lbl_Mail.Text = "お礼のメールをお送りいたします。" & vbCrLf &
                             "お名前とメールアドレスをお知らせください。"
            .lbl_Name.Text = "お名前"
            .lbl_NameSuffix.Text = "様"
            .lbl_Address.Text = "メールアドレス"
            .lbl_Comment.Text = "作者へのコメント"
            '
            .btn_Submit.Text = "　　送信"
        End With
    End Sub
    '
    Private Sub prc_Display_English()
        ' The English routine changes only frm_CoffeeWare, so in English mode frm_BankInfo keeps
        ' whatever texts it already has.
        With frm_CoffeeWare
            .Text = "about CoffeeWare"
            '
            .lbl_Select.Text = "Choose:"
            '
            .lbl_Description.Text =
                 vbCrLf &
                 "　　This software is a 'freeware'," & vbCrLf &
                 "    developed by T.Yamada (Example Studio:Japan)." & vbCrLf &
                 vbCrLf &
                 "　　You can use it freely at NO CHARGE." & vbCrLf &
                 "　　However, software developing requires time and power." & vbCrLf &
                 "　　Thus I situate this software as 'CoffeeWare.' " & vbCrLf &
                 vbCrLf &
                 "　　I will be happy, if you recognize my services" & vbCrLf &
                 "　　and will make a donation of a cup of coffee." & vbCrLf &
                 vbCrLf &
                 "　　Thank you.  (Taro Yamada)"
            '
            .lbx_Donate_List.Items.Clear()
            ' These four amounts sit at the same list positions as the four yen amounts in the
            ' Japanese list, so index 0 is the smallest donation in either language.
            .lbx_Donate_List.Items.Add("  $5.0  USD:  a cup of coffee")
            .lbx_Donate_List.Items.Add(" $10.0  USD:  two cups of coffee")
            .lbx_Donate_List.Items.Add(" $15.0  USD:  + a peace of cake")
            .lbx_Donate_List.Items.Add(" $20.0  USD:  + many")
            '
            .btn_Display_Bank.Text = "    Donate"
        End With
    End Sub
End Class
