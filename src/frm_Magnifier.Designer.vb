<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Magnifier
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Magnifier))
        Me.chk_TopMost = New System.Windows.Forms.CheckBox()
        Me.btn_CoffeeWare = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'chk_TopMost
        '
        Me.chk_TopMost.AutoSize = True
        Me.chk_TopMost.Checked = True
        Me.chk_TopMost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TopMost.Location = New System.Drawing.Point(46, 251)
        Me.chk_TopMost.Name = "chk_TopMost"
        Me.chk_TopMost.Size = New System.Drawing.Size(106, 23)
        Me.chk_TopMost.TabIndex = 6
        Me.chk_TopMost.Text = "最前面表示"
        Me.ToolTip1.SetToolTip(Me.chk_TopMost, "この画面を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "常に最前面に表示することができます")
        Me.chk_TopMost.UseVisualStyleBackColor = True
        '
        'btn_CoffeeWare
        '
        Me.btn_CoffeeWare.BackColor = System.Drawing.Color.SaddleBrown
        Me.btn_CoffeeWare.BackgroundImage = Global.NorveTec.My.Resources.Resources.pct_Coffee
        Me.btn_CoffeeWare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_CoffeeWare.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btn_CoffeeWare.Location = New System.Drawing.Point(7, 245)
        Me.btn_CoffeeWare.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_CoffeeWare.Name = "btn_CoffeeWare"
        Me.btn_CoffeeWare.Size = New System.Drawing.Size(32, 32)
        Me.btn_CoffeeWare.TabIndex = 5
        Me.btn_CoffeeWare.UseVisualStyleBackColor = False
        '
        'frm_Magnifier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(462, 293)
        Me.Controls.Add(Me.chk_TopMost)
        Me.Controls.Add(Me.btn_CoffeeWare)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(480, 340)
        Me.Name = "frm_Magnifier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " NorveTec"
        Me.ToolTip1.SetToolTip(Me, "タイトルバーまたは手の絵をドラッグして" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "この画面を動かします")
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_CoffeeWare As Button
    Friend WithEvents chk_TopMost As CheckBox
    Friend WithEvents ToolTip1 As ToolTip
End Class
