<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_CoffeeWare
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CoffeeWare))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_Select = New System.Windows.Forms.Label()
        Me.lbx_Donate_List = New System.Windows.Forms.ListBox()
        Me.btn_Display_Bank = New System.Windows.Forms.Button()
        Me.lbl_Description = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(15, 21)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'lbl_Select
        '
        Me.lbl_Select.AutoSize = True
        Me.lbl_Select.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Select.ForeColor = System.Drawing.Color.White
        Me.lbl_Select.Location = New System.Drawing.Point(90, 332)
        Me.lbl_Select.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Select.Name = "lbl_Select"
        Me.lbl_Select.Size = New System.Drawing.Size(184, 22)
        Me.lbl_Select.TabIndex = 6
        Me.lbl_Select.Text = "寄付金額をお選びください"
        '
        'lbx_Donate_List
        '
        Me.lbx_Donate_List.BackColor = System.Drawing.Color.White
        Me.lbx_Donate_List.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Donate_List.ItemHeight = 24
        Me.lbx_Donate_List.Items.AddRange(New Object() {"　   500円  -  コーヒー１杯", "　1,000円  -  コーヒー２杯", "　1,500円  -  コーヒーとケーキ"})
        Me.lbx_Donate_List.Location = New System.Drawing.Point(90, 358)
        Me.lbx_Donate_List.Margin = New System.Windows.Forms.Padding(4)
        Me.lbx_Donate_List.Name = "lbx_Donate_List"
        Me.lbx_Donate_List.Size = New System.Drawing.Size(340, 76)
        Me.lbx_Donate_List.TabIndex = 0
        '
        'btn_Display_Bank
        '
        Me.btn_Display_Bank.BackColor = System.Drawing.Color.Aquamarine
        Me.btn_Display_Bank.ForeColor = System.Drawing.Color.Black
        Me.btn_Display_Bank.Image = CType(resources.GetObject("btn_Display_Bank.Image"), System.Drawing.Image)
        Me.btn_Display_Bank.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Display_Bank.Location = New System.Drawing.Point(545, 388)
        Me.btn_Display_Bank.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Display_Bank.Name = "btn_Display_Bank"
        Me.btn_Display_Bank.Size = New System.Drawing.Size(175, 45)
        Me.btn_Display_Bank.TabIndex = 2
        Me.btn_Display_Bank.Text = "　　　振込先 表示   "
        Me.ToolTip1.SetToolTip(Me.btn_Display_Bank, "振り込み先情報などを表示します。")
        Me.btn_Display_Bank.UseVisualStyleBackColor = False
        '
        'lbl_Description
        '
        Me.lbl_Description.BackColor = System.Drawing.Color.White
        Me.lbl_Description.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Description.Location = New System.Drawing.Point(80, 15)
        Me.lbl_Description.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Description.Name = "lbl_Description"
        Me.lbl_Description.Size = New System.Drawing.Size(640, 300)
        Me.lbl_Description.TabIndex = 7
        Me.lbl_Description.Text = resources.GetString("lbl_Description.Text")
        '
        'frm_CoffeeWare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.SaddleBrown
        Me.ClientSize = New System.Drawing.Size(739, 451)
        Me.Controls.Add(Me.lbl_Description)
        Me.Controls.Add(Me.btn_Display_Bank)
        Me.Controls.Add(Me.lbx_Donate_List)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lbl_Select)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_CoffeeWare"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "コーヒーウェアのご案内"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lbl_Select As Label
    Friend WithEvents lbx_Donate_List As ListBox
    Friend WithEvents btn_Display_Bank As Button
    Friend WithEvents lbl_Description As Label
    Friend WithEvents ToolTip1 As ToolTip
End Class
