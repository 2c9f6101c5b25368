<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_BankInfo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロセスは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lbl_Thanks_Heading = New System.Windows.Forms.Label()
        Me.grp_Donate_Fee = New System.Windows.Forms.GroupBox()
        Me.lbl_Donate_Fee = New System.Windows.Forms.Label()
        Me.grp_BankInfo = New System.Windows.Forms.GroupBox()
        Me.lbl_Header_Left = New System.Windows.Forms.Label()
        Me.lbl_Header_L1_A = New System.Windows.Forms.Label()
        Me.lbl_Header_L1_B = New System.Windows.Forms.Label()
        Me.lbl_Header_L2_A = New System.Windows.Forms.Label()
        Me.lbl_Header_L2_B = New System.Windows.Forms.Label()
        Me.lbl_Header_L3_A = New System.Windows.Forms.Label()
        Me.lbl_Header_L3_B = New System.Windows.Forms.Label()
        Me.lbl_Header_Right = New System.Windows.Forms.Label()
        Me.lbl_Header_R1_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R1_B = New System.Windows.Forms.Label()
        Me.lbl_Header_R2_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R2_B = New System.Windows.Forms.Label()
        Me.lbl_Header_R3_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R3_B = New System.Windows.Forms.Label()
        Me.lbl_Header_R4_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R4_B = New System.Windows.Forms.Label()
        Me.grp_Mail = New System.Windows.Forms.GroupBox()
        Me.lbl_Mail = New System.Windows.Forms.Label()
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.lbl_NameSuffix = New System.Windows.Forms.Label()
        Me.lbl_Address = New System.Windows.Forms.Label()
        Me.lbl_Comment = New System.Windows.Forms.Label()
        Me.btn_Submit = New System.Windows.Forms.Button()
        Me.grp_Donate_Fee.SuspendLayout()
        Me.grp_BankInfo.SuspendLayout()
        Me.grp_Mail.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Thanks_Heading
        '
        Me.lbl_Thanks_Heading.Location = New System.Drawing.Point(15, 15)
        Me.lbl_Thanks_Heading.Name = "lbl_Thanks_Heading"
        Me.lbl_Thanks_Heading.Size = New System.Drawing.Size(670, 60)
        Me.lbl_Thanks_Heading.TabIndex = 0
        '
        'grp_Donate_Fee
        '
        Me.grp_Donate_Fee.Controls.Add(Me.lbl_Donate_Fee)
        Me.grp_Donate_Fee.Location = New System.Drawing.Point(15, 85)
        Me.grp_Donate_Fee.Name = "grp_Donate_Fee"
        Me.grp_Donate_Fee.Size = New System.Drawing.Size(670, 60)
        Me.grp_Donate_Fee.TabIndex = 1
        '
        'lbl_Donate_Fee
        '
        Me.lbl_Donate_Fee.AutoSize = True
        Me.lbl_Donate_Fee.Location = New System.Drawing.Point(20, 28)
        Me.lbl_Donate_Fee.Name = "lbl_Donate_Fee"
        Me.lbl_Donate_Fee.TabIndex = 0
        '
        'grp_BankInfo
        '
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_Left)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L1_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L1_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L2_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L2_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L3_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_L3_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_Right)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R1_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R1_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R2_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R2_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R3_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R3_B)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R4_A)
        Me.grp_BankInfo.Controls.Add(Me.lbl_Header_R4_B)
        Me.grp_BankInfo.Location = New System.Drawing.Point(15, 155)
        Me.grp_BankInfo.Name = "grp_BankInfo"
        Me.grp_BankInfo.Size = New System.Drawing.Size(670, 195)
        Me.grp_BankInfo.TabIndex = 2
        '
        'lbl_Header_Left
        '
        Me.lbl_Header_Left.AutoSize = True
        Me.lbl_Header_Left.Location = New System.Drawing.Point(20, 30)
        Me.lbl_Header_Left.Name = "lbl_Header_Left"
        Me.lbl_Header_Left.TabIndex = 0
        '
        'lbl_Header_L1_A
        '
        Me.lbl_Header_L1_A.AutoSize = True
        Me.lbl_Header_L1_A.Location = New System.Drawing.Point(30, 62)
        Me.lbl_Header_L1_A.Name = "lbl_Header_L1_A"
        Me.lbl_Header_L1_A.TabIndex = 1
        '
        'lbl_Header_L1_B
        '
        Me.lbl_Header_L1_B.AutoSize = True
        Me.lbl_Header_L1_B.Location = New System.Drawing.Point(100, 62)
        Me.lbl_Header_L1_B.Name = "lbl_Header_L1_B"
        Me.lbl_Header_L1_B.TabIndex = 2
        '
        'lbl_Header_L2_A
        '
        Me.lbl_Header_L2_A.AutoSize = True
        Me.lbl_Header_L2_A.Location = New System.Drawing.Point(30, 94)
        Me.lbl_Header_L2_A.Name = "lbl_Header_L2_A"
        Me.lbl_Header_L2_A.TabIndex = 3
        '
        'lbl_Header_L2_B
        '
        Me.lbl_Header_L2_B.AutoSize = True
        Me.lbl_Header_L2_B.Location = New System.Drawing.Point(100, 94)
        Me.lbl_Header_L2_B.Name = "lbl_Header_L2_B"
        Me.lbl_Header_L2_B.TabIndex = 4
        '
        'lbl_Header_L3_A
        '
        Me.lbl_Header_L3_A.AutoSize = True
        Me.lbl_Header_L3_A.Location = New System.Drawing.Point(30, 126)
        Me.lbl_Header_L3_A.Name = "lbl_Header_L3_A"
        Me.lbl_Header_L3_A.TabIndex = 5
        '
        'lbl_Header_L3_B
        '
        Me.lbl_Header_L3_B.AutoSize = True
        Me.lbl_Header_L3_B.Location = New System.Drawing.Point(100, 126)
        Me.lbl_Header_L3_B.Name = "lbl_Header_L3_B"
        Me.lbl_Header_L3_B.TabIndex = 6
        '
        'lbl_Header_Right
        '
        Me.lbl_Header_Right.AutoSize = True
        Me.lbl_Header_Right.Location = New System.Drawing.Point(340, 30)
        Me.lbl_Header_Right.Name = "lbl_Header_Right"
        Me.lbl_Header_Right.TabIndex = 7
        '
        'lbl_Header_R1_A
        '
        Me.lbl_Header_R1_A.AutoSize = True
        Me.lbl_Header_R1_A.Location = New System.Drawing.Point(350, 62)
        Me.lbl_Header_R1_A.Name = "lbl_Header_R1_A"
        Me.lbl_Header_R1_A.TabIndex = 8
        '
        'lbl_Header_R1_B
        '
        Me.lbl_Header_R1_B.AutoSize = True
        Me.lbl_Header_R1_B.Location = New System.Drawing.Point(420, 62)
        Me.lbl_Header_R1_B.Name = "lbl_Header_R1_B"
        Me.lbl_Header_R1_B.TabIndex = 9
        '
        'lbl_Header_R2_A
        '
        Me.lbl_Header_R2_A.AutoSize = True
        Me.lbl_Header_R2_A.Location = New System.Drawing.Point(350, 94)
        Me.lbl_Header_R2_A.Name = "lbl_Header_R2_A"
        Me.lbl_Header_R2_A.TabIndex = 10
        '
        'lbl_Header_R2_B
        '
        Me.lbl_Header_R2_B.AutoSize = True
        Me.lbl_Header_R2_B.Location = New System.Drawing.Point(420, 94)
        Me.lbl_Header_R2_B.Name = "lbl_Header_R2_B"
        Me.lbl_Header_R2_B.TabIndex = 11
        '
        'lbl_Header_R3_A
        '
        Me.lbl_Header_R3_A.AutoSize = True
        Me.lbl_Header_R3_A.Location = New System.Drawing.Point(350, 126)
        Me.lbl_Header_R3_A.Name = "lbl_Header_R3_A"
        Me.lbl_Header_R3_A.TabIndex = 12
        '
        'lbl_Header_R3_B
        '
        Me.lbl_Header_R3_B.AutoSize = True
        Me.lbl_Header_R3_B.Location = New System.Drawing.Point(420, 126)
        Me.lbl_Header_R3_B.Name = "lbl_Header_R3_B"
        Me.lbl_Header_R3_B.TabIndex = 13
        '
        'lbl_Header_R4_A
        '
        Me.lbl_Header_R4_A.AutoSize = True
        Me.lbl_Header_R4_A.Location = New System.Drawing.Point(350, 158)
        Me.lbl_Header_R4_A.Name = "lbl_Header_R4_A"
        Me.lbl_Header_R4_A.TabIndex = 14
        '
        'lbl_Header_R4_B
        '
        Me.lbl_Header_R4_B.AutoSize = True
        Me.lbl_Header_R4_B.Location = New System.Drawing.Point(420, 158)
        Me.lbl_Header_R4_B.Name = "lbl_Header_R4_B"
        Me.lbl_Header_R4_B.TabIndex = 15
        '
        'grp_Mail
        '
        Me.grp_Mail.Controls.Add(Me.lbl_Mail)
        Me.grp_Mail.Controls.Add(Me.lbl_Name)
        Me.grp_Mail.Controls.Add(Me.lbl_NameSuffix)
        Me.grp_Mail.Controls.Add(Me.lbl_Address)
        Me.grp_Mail.Controls.Add(Me.lbl_Comment)
        Me.grp_Mail.Controls.Add(Me.btn_Submit)
        Me.grp_Mail.Location = New System.Drawing.Point(15, 360)
        Me.grp_Mail.Name = "grp_Mail"
        Me.grp_Mail.Size = New System.Drawing.Size(670, 150)
        Me.grp_Mail.TabIndex = 3
        '
        'lbl_Mail
        '
        Me.lbl_Mail.AutoSize = True
        Me.lbl_Mail.Location = New System.Drawing.Point(20, 28)
        Me.lbl_Mail.Name = "lbl_Mail"
        Me.lbl_Mail.TabIndex = 0
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Location = New System.Drawing.Point(20, 85)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.TabIndex = 1
        '
        'lbl_NameSuffix
        '
        Me.lbl_NameSuffix.AutoSize = True
        Me.lbl_NameSuffix.Location = New System.Drawing.Point(300, 85)
        Me.lbl_NameSuffix.Name = "lbl_NameSuffix"
        Me.lbl_NameSuffix.TabIndex = 2
        '
        'lbl_Address
        '
        Me.lbl_Address.AutoSize = True
        Me.lbl_Address.Location = New System.Drawing.Point(20, 115)
        Me.lbl_Address.Name = "lbl_Address"
        Me.lbl_Address.TabIndex = 3
        '
        'lbl_Comment
        '
        Me.lbl_Comment.AutoSize = True
        Me.lbl_Comment.Location = New System.Drawing.Point(340, 85)
        Me.lbl_Comment.Name = "lbl_Comment"
        Me.lbl_Comment.TabIndex = 4
        '
        'btn_Submit
        '
        Me.btn_Submit.Location = New System.Drawing.Point(540, 100)
        Me.btn_Submit.Name = "btn_Submit"
        Me.btn_Submit.Size = New System.Drawing.Size(110, 35)
        Me.btn_Submit.TabIndex = 5
        Me.btn_Submit.UseVisualStyleBackColor = True
        '
        'frm_BankInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(700, 525)
        Me.Controls.Add(Me.lbl_Thanks_Heading)
        Me.Controls.Add(Me.grp_Donate_Fee)
        Me.Controls.Add(Me.grp_BankInfo)
        Me.Controls.Add(Me.grp_Mail)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_BankInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.grp_Donate_Fee.ResumeLayout(False)
        Me.grp_Donate_Fee.PerformLayout()
        Me.grp_BankInfo.ResumeLayout(False)
        Me.grp_BankInfo.PerformLayout()
        Me.grp_Mail.ResumeLayout(False)
        Me.grp_Mail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_Thanks_Heading As Label
    Friend WithEvents grp_Donate_Fee As GroupBox
    Friend WithEvents lbl_Donate_Fee As Label
    Friend WithEvents grp_BankInfo As GroupBox
    Friend WithEvents lbl_Header_Left As Label
    Friend WithEvents lbl_Header_L1_A As Label
    Friend WithEvents lbl_Header_L1_B As Label
    Friend WithEvents lbl_Header_L2_A As Label
    Friend WithEvents lbl_Header_L2_B As Label
    Friend WithEvents lbl_Header_L3_A As Label
    Friend WithEvents lbl_Header_L3_B As Label
    Friend WithEvents lbl_Header_Right As Label
    Friend WithEvents lbl_Header_R1_A As Label
    Friend WithEvents lbl_Header_R1_B As Label
    Friend WithEvents lbl_Header_R2_A As Label
    Friend WithEvents lbl_Header_R2_B As Label
    Friend WithEvents lbl_Header_R3_A As Label
    Friend WithEvents lbl_Header_R3_B As Label
    Friend WithEvents lbl_Header_R4_A As Label
    Friend WithEvents lbl_Header_R4_B As Label
    Friend WithEvents grp_Mail As GroupBox
    Friend WithEvents lbl_Mail As Label
    Friend WithEvents lbl_Name As Label
    Friend WithEvents lbl_NameSuffix As Label
    Friend WithEvents lbl_Address As Label
    Friend WithEvents lbl_Comment As Label
    Friend WithEvents btn_Submit As Button
End Class
