' Bank transfer dialog, shown modally by the donation dialog in Japanese mode. cls_Language writes
' its texts; on each opening it shows the amount chosen in the donation dialog's list.
Public Class frm_BankInfo
    Private Sub frm_BankInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_Donate_Fee.Text = frm_CoffeeWare.lbx_Donate_List.Text
    End Sub
End Class
