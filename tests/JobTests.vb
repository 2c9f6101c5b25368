' One test a job, through the forms' default instances as the program itself joins them, then the
' rules those jobs rest on. Needs a display (Xvfb): the forms are shown and the screen is copied.
Public Class JobTests
    ' The program's My.Forms, which the compiler lets no other assembly name, so it is reached
    ' through reflection and its default instances late-bound.
    Function Forms() As Object
        Return GetType(frm_Magnifier).Assembly.GetType("NorveTec.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
    End Function

    ''' <summary>
    ''' Each call reads the default instance anew; My.Forms creates a fresh form once the previous
    ''' one is closed and disposed, so tests re-read Magnifier after a Close instead of keeping the
    ''' old reference.
    ''' </summary>
    Function Magnifier() As frm_Magnifier
        Return Forms.frm_Magnifier
    End Function

    Function CoffeeWare() As frm_CoffeeWare
        Return Forms.frm_CoffeeWare
    End Function

    ' Calls a protected On... method of Control, which raises the event the form handles.
    Sub Raise(target As Control, method As String, args As EventArgs)
        ' The method is looked up on Control by name, and Invoke dispatches virtually, so a form's
        ' override runs and its Handles-bound event fires as if the input were real; a misspelt
        ' name yields Nothing and fails at Invoke.
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' Ten rounds of message processing, about 300 ms, so layout, painting and close messages
    ''' queued by a Show, resize or Close are handled before the next assertion.
    ''' </summary>
    Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Thread.Sleep(30)
        Next
    End Sub

    Function ShowMagnifier() As frm_Magnifier
        Magnifier.Show()
        Pump()
        Return Magnifier
    End Function

    Function OpenCoffeeWare(culture As String) As frm_CoffeeWare
        ' The culture is set on this thread before the click because the dialog picks its wording
        ' from it when it opens; ja-JP gives Japanese, and the last test shows another culture
        ' giving English.
        Thread.CurrentThread.CurrentCulture = New CultureInfo(culture)
        ' The click returns with the dialog still open, so it is shown modelessly and can be
        ' reached through its default instance.
        ShowMagnifier().btn_CoffeeWare.PerformClick()
        Pump()
        Return CoffeeWare()
    End Function

    ' Clicks the Display button and, while frm_BankInfo is shown modally, reads what it shows.
    Function DisplayBankInfo() As String()
        Dim seen As String() = Nothing
        ' The Display click shows frm_BankInfo modally, so PerformClick blocks; this timer ticks
        ' on the same thread inside the modal loop, which lets the test read the dialog while it
        ' is up.
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim bank As frm_BankInfo = Forms.frm_BankInfo
                ' Ticks before the dialog appears find it hidden and do nothing; stopping first
                ' keeps a later tick from reading the form after it is closed.
                If bank.Visible Then
                    timer.Stop()
                    seen = {bank.Text, bank.grp_Donate_Fee.Text, bank.lbl_Donate_Fee.Text, bank.lbl_Header_R4_B.Text, bank.btn_Submit.Text}
                    ' Closing ends the modal loop and lets PerformClick return; if the dialog
                    ' never appears, seen stays Nothing and the caller's assertion fails.
                    bank.Close()
                End If
            End Sub
        timer.Start()
        CoffeeWare.btn_Display_Bank.PerformClick()
        timer.Dispose()
        Return seen
    End Function

    <TearDown>
    Sub CloseForms()
        ' ToArray copies the collection because each Close removes a form from it, and Reverse
        ' closes the most recently opened forms, such as dialogs, before the forms beneath them.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToArray()
            f.Close()
        Next
        Pump()
    End Sub

    <Test>
    Sub Start_ShowsTitleWithVersionAndPlacesBottomControls()
        Dim form = ShowMagnifier()
        Assert.That(form.Text, [Is].EqualTo("NorveTec  (ver. 1.0.0)"))
        Assert.That(form.TransparencyKey, [Is].EqualTo(Color.Lime))
        Assert.That(form.Icon, [Is].Not.Null)
        Assert.That(form.btn_CoffeeWare.BackgroundImage, [Is].Not.Null)
        ' The button sits at x 4, 84 pixels above the bottom edge, and the check box 6 pixels
        ' right of it and 8 lower; at a height of 367 the button top is 283.
        Assert.That(form.btn_CoffeeWare.Location, [Is].EqualTo(New Point(4, form.Height - 84)))
        Assert.That(form.chk_TopMost.Location, [Is].EqualTo(New Point(form.btn_CoffeeWare.Right + 6, form.btn_CoffeeWare.Top + 8)))
        ' And on Booleans evaluates all three, so the check box, the Form property and FormTopMost
        ' must all be set.
        Assert.That(form.chk_TopMost.Checked And form.TopMost And form.FormTopMost, [Is].True)
    End Sub

    <Test>
    Sub Magnify_StretchesTheCaptureRightOfTheSquareAndDrawsTheHand()
        Dim form = ShowMagnifier()
        ' Refresh and Pump put the lime square on screen first, since the paint captures the
        ' screen; the bitmap is cleared to red so any pixel still red is one the paint left alone.
        form.Refresh()
        Pump()
        Using canvas As New Bitmap(form.Width, form.Height), g As Graphics = Graphics.FromImage(canvas)
            g.Clear(Color.Red)
            Raise(form, "OnPaint", New PaintEventArgs(g, New Rectangle(Point.Empty, canvas.Size)))
            ' The square on screen is lime, so its capture, stretched into the view, is lime too.
            Assert.That(canvas.GetPixel(75, 75).ToArgb, [Is].EqualTo(Color.Lime.ToArgb), "square")
            ' A gap just right of the square stays unpainted, and the view's black border begins
            ' at x 156.
            Assert.That(canvas.GetPixel(153, 75).ToArgb, [Is].EqualTo(Color.Red.ToArgb), "clearance")
            Assert.That(canvas.GetPixel(156, 75).ToArgb, [Is].EqualTo(Color.Black.ToArgb), "view border")
            Assert.That(canvas.GetPixel(form.Width - 10, 75).ToArgb, [Is].EqualTo(Color.Lime.ToArgb), "view")
            ' The hand is drawn in white below the square, while x 40 on the same row is left
            ' untouched.
            Assert.That(canvas.GetPixel(75, 210).ToArgb, [Is].EqualTo(Color.White.ToArgb), "hand")
            Assert.That(canvas.GetPixel(40, 210).ToArgb, [Is].EqualTo(Color.Red.ToArgb), "left of hand")
        End Using
    End Sub

    <Test>
    Sub DragAndResize_MoveByTheMouseOffsetAndKeepControlsAtTheBottom()
        Dim form = ShowMagnifier()
        form.Location = New Point(100, 100)
        ' A left press at (20, 30) stores the offset and the right press does not replace it:
        ' moving to (25, 28) shifts the form by 25-20 and 28-30, from (100, 100) to (105, 98).
        Raise(form, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 30, 0))
        Raise(form, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Raise(form, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 28, 0))
        Assert.That(form.Location, [Is].EqualTo(New Point(105, 98)))
        ' A move with no button held does not drag, so the location stays put.
        Raise(form, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 60, 60, 0))
        Assert.That(form.Location, [Is].EqualTo(New Point(105, 98)))

        ' After a resize the controls keep their offset from the bottom: at height 420 the button
        ' top must be 336.
        form.Size = New Size(560, 420)
        Pump()
        Assert.That(form.btn_CoffeeWare.Top, [Is].EqualTo(form.Height - 84))
        Assert.That(form.chk_TopMost.Location, [Is].EqualTo(New Point(form.btn_CoffeeWare.Right + 6, form.btn_CoffeeWare.Top + 8)))
    End Sub

    <Test>
    Sub AlwaysOnTop_FollowsTheCheckBox()
        Dim form = ShowMagnifier()
        form.chk_TopMost.Checked = False
        Assert.That(form.TopMost Or form.FormTopMost, [Is].False)
        form.chk_TopMost.Checked = True
        Assert.That(form.TopMost And form.FormTopMost, [Is].True)
    End Sub

    <Test>
    Sub Settings_CloseSavesTheSizeAndTheNextLoadTakesIt()
        Dim form = ShowMagnifier()
        ' A random width from 500 to 599 makes the saved value differ from one left by an earlier
        ' run, so the assertions prove this Close wrote it.
        form.Size = New Size(500 + New Random().Next(100), 400)
        Dim closedSize = form.Size
        form.Close()
        Assert.That(My.Settings.Form_Size, [Is].EqualTo(closedSize))
        ' Blanking the in-memory value and reloading shows the size reached the settings file, not
        ' only memory.
        My.Settings.Form_Size = Size.Empty
        My.Settings.Reload()
        Assert.That(My.Settings.Form_Size, [Is].EqualTo(closedSize), "saved to the file")
        Assert.That(ShowMagnifier().Size, [Is].EqualTo(closedSize))

        Magnifier.Close()
        ' A zero width counts as no saved size, so the next load falls back to 448 by 367.
        My.Settings.Form_Size = New Size(0, 500)
        Assert.That(ShowMagnifier().Size, [Is].EqualTo(New Size(448, 367)))
    End Sub

    <TestCase("en-US", "about CoffeeWare", "    Donate")>
    <TestCase("ja-JP", "CoffeeWare のご案内", "　　　振込先 表示   ")>
    Sub DonationDialog_IsWordedByCultureWithTheFirstAmountChosen(culture As String, title As String, button As String)
        Dim coffee = OpenCoffeeWare(culture)
        Assert.That(coffee.Visible, [Is].True)
        Assert.That(coffee.Text, [Is].EqualTo(title))
        Assert.That(coffee.btn_Display_Bank.Text, [Is].EqualTo(button))
        ' Four amounts are listed, the first is selected on opening, and the Display button starts
        ' enabled.
        Assert.That(coffee.lbx_Donate_List.Items.Count, [Is].EqualTo(4))
        Assert.That(coffee.lbx_Donate_List.SelectedIndex, [Is].EqualTo(0))
        Assert.That(coffee.btn_Display_Bank.Enabled, [Is].True)
        ' Entering then leaving with the mouse must restore the button's Aquamarine back color.
        Raise(coffee.btn_Display_Bank, "OnMouseEnter", EventArgs.Empty)
        Raise(coffee.btn_Display_Bank, "OnMouseLeave", EventArgs.Empty)
        Assert.That(coffee.btn_Display_Bank.BackColor, [Is].EqualTo(Color.Aquamarine))
    End Sub

    <Test>
    Sub DonationDialog_TakesTopMostAndHandsItBackOnlyWhenSet()
        Dim coffee = OpenCoffeeWare("en-US")
        ' While the donation dialog is open the magnifier gives up TopMost; closing it hands
        ' TopMost back only if the check box is still ticked.
        Assert.That(Magnifier.TopMost, [Is].False)
        coffee.Close()
        Assert.That(Magnifier.TopMost, [Is].True)

        Magnifier.chk_TopMost.Checked = False
        OpenCoffeeWare("en-US").Close()
        Assert.That(Magnifier.TopMost, [Is].False)
    End Sub

    <Test>
    Sub Japanese_DisplayOpensBankInfoWithTheChosenAmount()
        Dim list = OpenCoffeeWare("ja-JP").lbx_Donate_List
        list.SelectedIndex = 2
        ' Values come back as title, group box, amount label, header label and submit button;
        ' index 2 must show the third amount.
        Dim seen = DisplayBankInfo()
        Assert.That(seen, [Is].EqualTo({"振込先", "　お選びいただいた寄付金額", "  1,500円  -  コーヒーとケーキ", "ヤマダ　タロウ", "　　送信"}))
        list.SelectedIndex = 3
        Assert.That(DisplayBankInfo()(2), [Is].EqualTo("  2,000円  -  たくさんの寄付"))
    End Sub

    <Test>
    Sub English_DisplayOpensThePageOfTheChosenAmount()
        ' Under Mono, Process.Start runs an executable that lies where the address reads as a path
        ' relative to the working directory, so a script there logs which address was opened.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim log = Path.Combine(folder, "opened.log")
        Dim pages = {"05", "10", "15", "20"}.Select(Function(n) "http://bravelor.com/software/CoffeeWare/" & n & "_PayPal_Donation.html").ToArray()
        For Each page In pages
            ' Collapsing the double slash turns each address into a relative path starting http:/,
            ' so the scripts lie where Process.Start looks for them.
            Dim script = Path.Combine(folder, page.Replace("//", "/"))
            Directory.CreateDirectory(Path.GetDirectoryName(script))
            ' Each script appends its own address as one log line, so the log records which pages
            ' were opened and in what order.
            File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo """ & page & """ >> '" & log & "'" & vbLf)
            Process.Start("chmod", "+x '" & script & "'").WaitForExit()
        Next
        Dim home = Environment.CurrentDirectory
        ' The relative paths resolve only while the working directory is the temporary folder;
        ' Finally restores it.
        Environment.CurrentDirectory = folder
        Try
            Dim coffee = OpenCoffeeWare("en-US")
            For i As Integer = 0 To 3
                coffee.lbx_Donate_List.SelectedIndex = i
                coffee.btn_Display_Bank.PerformClick()
                ' Process.Start does not wait for the script, so each click waits up to 100 times
                ' 50 ms, five seconds, for the log to hold i + 1 lines before the next amount.
                For wait As Integer = 1 To 100
                    If File.Exists(log) AndAlso File.ReadAllLines(log).Length > i Then Exit For
                    Thread.Sleep(50)
                Next
            Next
            ' Log entry i must be the page for list index i, from 05 up to 20.
            Assert.That(File.ReadAllLines(log), [Is].EqualTo(pages))
        Finally
            Environment.CurrentDirectory = home
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Test>
    Sub Language_AnyCultureButJapaneseFallsToEnglish()
        Dim coffee = OpenCoffeeWare("zh-TW")
        ' zh-TW is neither Japanese nor English, so the EN code and English title show the
        ' fallback.
        Assert.That(Forms.cls_Language.Disp_Language, [Is].EqualTo("EN"))
        Assert.That(coffee.Text, [Is].EqualTo("about CoffeeWare"))
    End Sub
End Class
