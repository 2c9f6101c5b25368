' Magnifier window: each paint copies a 150x150 screen area at the client area's top-left corner
' and stretches it into a panel to its right. That square is filled with Lime, the
' TransparencyKey, so it is see-through and shows the part of the screen being copied. Moving or
' resizing the window invalidates it so the view refreshes, and also keeps the donation button and
' topmost checkbox near the bottom edge. The window can be dragged with the left button using
' Start_Pos from MouseDown, and its size and location are saved to settings on close. FormTopMost
' mirrors the checkbox so the donation dialog can read it.
Public Class frm_Magnifier
    Public FormTopMost As Boolean
    Dim TargetSize As New Size(150, 150)
    Dim ViewSize As New Size(290, 310)
    Dim Clearance As Integer = 6
    Dim MoveHand_Size As New Size(60, 60)                               '2024/07/02
    Dim MoveHand_Pos As New Point(45, 180)                              '2024/07/02

    Private Sub frm_Magnifier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ClientSize = ViewSize
        Me.DoubleBuffered = True
        Me.TransparencyKey = Color.Lime

        ' The Resize handler ignores its arguments, so it is called directly to place the bottom
        ' controls before the window first shows.
        frm_Magnifier_Resize(0, Nothing)                                        '2020/01/16 追加
        prc_DispVersion()                                                       '2020/02/05 追加

        ' A zero width is treated as no saved size, and a fixed starting size is used instead.
        If My.Settings.Form_Size.Width = 0 Then
            Me.Size = New Size(448, 367)                                        '2020/01/16 追加
        Else
            Me.Size = My.Settings.Form_Size
        End If

    End Sub

    Private Sub prc_DispVersion()                                               '2020/02/05 追加(ここから)
        Dim fvInfo As FileVersionInfo =
            FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Dim version As String = fvInfo.ProductVersion
        Me.Text = "NorveTec  (ver. " + version + ")"
    End Sub                                                                     '2020/02/05 追加(ここまで)

    Private Sub frm_Magnifier_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        ' Moving changes what lies under the window, so the view is repainted through the Resize
        ' handler's Invalidate.
        frm_Magnifier_Resize(0, Nothing)                                        '2020/01/16 追加
    End Sub

    Private Sub frm_Magnifier_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.Invalidate()                                                             '2024/07/02 追加
        ' Me.Height is the outer height, so the button keeps a fixed distance from the bottom
        ' edge. The checkbox sits 6 px to the right of the button and 8 px lower.
        btn_CoffeeWare.Location = New Point(4, Me.Height - 84)                      '2020/01/16 修正
        chk_TopMost.Location = New Point(btn_CoffeeWare.Left + btn_CoffeeWare.Width + 6, btn_CoffeeWare.Top + 8)

    End Sub

    Private Sub frm_Magnifier_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' アプリ終了時に、プロパティ情報をファイル保存する
        My.Settings.Form_Location = Me.Location
        My.Settings.Form_Size = Me.Size
        My.Settings.Save()

    End Sub

    Private Sub btn_CoffeeWare_Click(sender As Object, e As EventArgs) Handles btn_CoffeeWare.Click
        Call frm_CoffeeWare.Show()
    End Sub

    Private Sub btn_CoffeeWare_MouseEnter(sender As Object, e As EventArgs) Handles btn_CoffeeWare.MouseEnter
        btn_CoffeeWare.BackColor = Color.Green
    End Sub

    Private Sub btn_CoffeeWare_MouseLeave(sender As Object, e As EventArgs) Handles btn_CoffeeWare.MouseLeave
        btn_CoffeeWare.BackColor = Color.SaddleBrown
    End Sub

    ''' <summary>
    ''' Because the designer sets Checked to True after the field is assigned, this handler runs
    ''' during initialization, so the form starts topmost with FormTopMost True.
    ''' </summary>
    Private Sub chk_TopMost_CheckedChanged(sender As Object, e As EventArgs) Handles chk_TopMost.CheckedChanged
        If chk_TopMost.Checked Then
            Me.TopMost = True
            Me.FormTopMost = True                                               '2020/02/04 追加
        Else
            Me.TopMost = False
            Me.FormTopMost = False                                              '2020/02/04 追加
        End If
    End Sub

    Private Sub frm_Magnifier_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Using b As New Bitmap(TargetSize.Width, TargetSize.Height)
            Using g As Graphics = Graphics.FromImage(b)
                e.Graphics.FillRectangle(Brushes.Lime, 0, 0, TargetSize.Width, TargetSize.Height)
                Dim screPos As Point = Me.PointToScreen(Point.Empty)
                g.CopyFromScreen(screPos.X, screPos.Y, 0, 0, TargetSize)

                ' Me.Size is the outer window size including borders and title bar. For a 480x367
                ' window, p2Width = 480 - 150 - 6 = 324, so the 150x150 capture is stretched to
                ' 324x367 and the aspect ratio is not kept. The MinimumSize width of 480 keeps
                ' p2Width positive.
                Dim p2Width As Integer = Me.Size.Width - TargetSize.Width - Clearance
                Dim p2Height As Integer = Me.Size.Height
                Using b2 As New Bitmap(p2Width, p2Height)
                    Using g2 As Graphics = Graphics.FromImage(b2)
                        g2.DrawImage(b, 0, 0, b2.Width, b2.Height)
                        e.Graphics.DrawImage(b2, TargetSize.Width + Clearance, 0)
                        e.Graphics.DrawRectangle(Pens.Black, TargetSize.Width + Clearance, 0, p2Width, p2Height)
                    End Using
                End Using
            End Using
        End Using


        Using hand As Bitmap = My.Resources.move_hand                   '2024/07/02
            ' The hand image is drawn at a fixed client position as a drag hint. Dragging
            ' itself works anywhere on the form surface not covered by a control.
            e.Graphics.DrawImage(hand, MoveHand_Pos.X, MoveHand_Pos.Y, MoveHand_Size.Width, MoveHand_Size.Height)
        End Using

    End Sub

    ''' <summary>
    ''' The bitwise test accepts a left press even when other buttons are also held.
    ''' </summary>
    Private Sub frm_Magnifier_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        '左マウスボタンを押した時のみ処理 
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            'マウスカーソルの位置を記録
            Start_Pos = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub frm_Magnifier_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' マウス操作でフォームを移動
        '左マウスボタンを押している時のみ処理
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then

            'フォームを移動させる 
            Me.Left += e.X - Start_Pos.X
            ' The form moves with the cursor, so the cursor stays at Start_Pos in client
            ' coordinates. For example, a press at (20,30) then a move to (25,28) gives Left += 5
            ' and Top -= 2.
            Me.Top += e.Y - Start_Pos.Y

        End If
    End Sub

    ''' <summary>
    ''' Written by MouseDown and read by MouseMove; it holds the client-area point where the drag
    ''' began.
    ''' </summary>
    Dim Start_Pos As Point                                              '2020/02/04 追加
End Class
