''' <summary>
''' Drives the main window through menu clicks and simulated key presses, checking window size,
''' top-most state, colours, text size and font, Enter clearing, predefined messages, scroll bars,
''' file drops and error logging. Every test first calls Start, which closes every window (the main
''' one saves its settings on close) and shows the main window again. Settings left by one test
''' therefore carry into the next unless a test sets them. Keys go straight to the text box's
''' OnKeyDown on the UI thread, and control state is read only inside OnUi.
''' </summary>
<Collection("ui")>
Public Class MainFrmTests

    <Fact>
    Sub WindowSizeFromMenuAndKeysWithTextBoxFollowing()
        Start()
        OnUi(Sub() Main.SizeForm320x240_Mnu.PerformClick())
        OnUi(Sub()
                 Assert.Equal(New Size(320, 240), Main.Size)
                 ' The text box stays 36 pixels narrower and 100 shorter than the window: 320x240
                 ' gives 284x140, as the 750x400 default gives 714x300.
                 Assert.Equal(New Size(284, 140), Main.TextSorti_Txt.Size)
             End Sub)
        ' F6 maximizes the window.
        Press(Keys.F6)
        OnUi(Sub() Assert.Equal(FormWindowState.Maximized, Main.WindowState))
        ' F5 goes back to a normal window of 1024x768, whatever size was set before.
        Press(Keys.F5)
        OnUi(Sub()
                 Assert.Equal(FormWindowState.Normal, Main.WindowState)
                 Assert.Equal(New Size(1024, 768), Main.Size)
                 Main.EcranPlein_Mnu.PerformClick()
                 Assert.Equal(FormWindowState.Maximized, Main.WindowState)
             End Sub)
    End Sub

    <Fact>
    Sub TopToggle()
        Start()
        OnUi(Sub()
                 Main.TopForm_Mnu.PerformClick()
                 Assert.True(Main.TopMost)
                 ' The menu caption flips with the state, so it always names the action the next
                 ' click takes.
                 Assert.Equal("No top", Main.TopForm_Mnu.Text)
                 Main.TopForm_Mnu.PerformClick()
                 Assert.False(Main.TopMost)
                 Assert.Equal("Top", Main.TopForm_Mnu.Text)
             End Sub)
    End Sub

    <Fact>
    Sub ColoursFromMenusAndCtrlNumPadWithTargetSwitch()
        Start()
        OnUi(Sub()
                 Main.ColorTxtOrange_Mnu.PerformClick()
                 Main.ColorFndGris_Mnu.PerformClick()
                 Assert.Equal(Color.Orange, Main.TextSorti_Txt.ForeColor)
                 Assert.Equal(Color.Gray, Main.TextSorti_Txt.BackColor)
             End Sub)
        ' Ctrl+NumPad4 gives red text. Ctrl+NumPad0 then switches the target to the background, so
        ' Ctrl+NumPad3 paints the background lime green.
        Press(Keys.Control Or Keys.NumPad4)
        Press(Keys.Control Or Keys.NumPad0)
        Press(Keys.Control Or Keys.NumPad3)
        OnUi(Sub()
                 Assert.Equal(Color.Red, Main.TextSorti_Txt.ForeColor)
                 Assert.Equal(Color.LimeGreen, Main.TextSorti_Txt.BackColor)
             End Sub)
        ' A second Ctrl+NumPad0 switches back to the text, so NumPad8's yellow lands on the text
        ' and the background keeps its green.
        Press(Keys.Control Or Keys.NumPad0)
        Press(Keys.Control Or Keys.NumPad8)
        OnUi(Sub()
                 Assert.Equal(Color.Yellow, Main.TextSorti_Txt.ForeColor)
                 Assert.Equal(Color.LimeGreen, Main.TextSorti_Txt.BackColor)
             End Sub)
    End Sub

    <Fact>
    Sub TextSizeFromComboAndCtrlUpDown()
        Start()
        OnUi(Sub() Main.SizeTxtCombo_Mnu.SelectedItem = "30")
        OnUi(Sub() Assert.Equal(30.0F, Main.TextSorti_Txt.Font.Size))
        Press(Keys.Control Or Keys.Up)
        Press(Keys.Control Or Keys.Up)
        Press(Keys.Control Or Keys.Down)
        ' Each Ctrl+Up adds one point and each Ctrl+Down takes one off: 30 + 1 + 1 - 1 = 31.
        OnUi(Sub() Assert.Equal(31.0F, Main.TextSorti_Txt.Font.Size))
        ' Ctrl+Down stops at 1: the size saved on close, and restored on the next start, is the last valid one.
        OnUi(Sub() Main.SizeTxtCombo_Mnu.SelectedItem = "8")
        ' Starting from 8, seven presses reach 1. The eighth would give 0 and is refused, so the
        ' size stays at 1.
        For n As Integer = 1 To 8
            Press(Keys.Control Or Keys.Down)
        Next
        ' Restarting closes the window, which saves the size, and then reloads it.
        Start()
        OnUi(Sub() Assert.Equal(1.0F, Main.TextSorti_Txt.Font.Size))
    End Sub

    <Fact>
    Sub FontComboHoldsTheFileSortedAndSetsTheFont()
        Start()
        OnUi(Sub()
                 ' The combo holds the lines of Texte_Font.txt in current-culture order.
                 Assert.Equal(SortedFonts(), Main.FontSelectCombo_Mnu.Items.Cast(Of String))
                 Main.FontSelectCombo_Mnu.SelectedItem = "Courier New"
                 ' The expected name comes from a Font built the same way, so a substituted font
                 ' name still matches.
                 Assert.Equal(New Font("Courier New", 10).Name, Main.TextSorti_Txt.Font.Name)
             End Sub)
    End Sub

    <Fact>
    Sub EnterClearsOnlyWhenTheOptionIsOn()
        Start()
        OnUi(Sub() Main.TextSorti_Txt.Text = "abc")
        ' With the option off, Enter leaves the text as it is.
        Press(Keys.Enter)
        OnUi(Sub()
                 Assert.Equal("abc", Main.TextSorti_Txt.Text)
                 Main.ActivEnterKey_Mnu.PerformClick()
                 ' Once the option is on, the caption offers to turn it off.
                 Assert.Equal("Désactiver touche Entrée pour effacer", Main.ActivEnterKey_Mnu.Text)
             End Sub)
        Press(Keys.Enter)
        OnUi(Sub() Assert.Equal("", Main.TextSorti_Txt.Text))
    End Sub

    <Fact>
    Sub PredefinedMessageIsAppended()
        Start()
        File.WriteAllText(Dir("msg", "3.txt"), " monde")
        OnUi(Sub() Main.TextSorti_Txt.Text = "Bonjour")
        ' Ctrl+3 reads msg/3.txt and appends it to the current text: "Bonjour" + " monde".
        Press(Keys.Control Or Keys.D3)
        OnUi(Sub() Assert.Equal("Bonjour monde", Main.TextSorti_Txt.Text))
    End Sub

    <Fact>
    Sub ScrollbarFromButtonAndCtrlS()
        Start()
        OnUi(Sub()
                 Main.ActiverScrol_Mnu.PerformClick()
                 Assert.Equal(ScrollBars.Vertical, Main.TextSorti_Txt.ScrollBars)
             End Sub)
        ' Ctrl+S toggles the scroll bar, here turning off the one the menu turned on.
        Press(Keys.Control Or Keys.S)
        OnUi(Sub() Assert.Equal(ScrollBars.None, Main.TextSorti_Txt.ScrollBars))
    End Sub

    <Fact>
    Sub EraseButtonClearsTheText()
        Start()
        OnUi(Sub()
                 Main.TextSorti_Txt.Text = "abc"
                 Main.ErazeText_Mnu.PerformClick()
                 Assert.Equal("", Main.TextSorti_Txt.Text)
             End Sub)
    End Sub

    <Fact>
    Sub DroppedFileReplacesTheText()
        Dim dropped As String = Path.Combine(Environment.GetEnvironmentVariable("temp"), "drop.txt")
        File.WriteAllText(dropped, "Texte déposé")
        Start()
        OnUi(Sub()
                 Main.TextSorti_Txt.Text = "ancien"
                 Dim data As New DataObject(DataFormats.FileDrop, New String() {dropped})
                 Dim enter As New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
                 Raise(Main.TextSorti_Txt, "OnDragEnter", enter)
                 ' Entering with a file list sets the drag effect to All, which lets the drop
                 ' happen.
                 Assert.Equal(DragDropEffects.All, enter.Effect)
                 Raise(Main.TextSorti_Txt, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
                 ' The dropped file's contents replace the old text; they are not appended.
                 Assert.Equal("Texte déposé", Main.TextSorti_Txt.Text)
             End Sub)
    End Sub

    <Fact>
    Sub CaughtErrorIsLoggedAndTheProgramGoesOn()
        Start()
        ' With msg/9.txt gone, Ctrl+9 fails inside the message reader.
        File.Delete(Dir("msg", "9.txt"))
        OnUi(Sub() Main.TextSorti_Txt.Text = "reste")
        Press(Keys.Control Or Keys.D9)
        ' The log entry opens with the form's name and a dashed line, followed by the failing
        ' routine's name.
        Assert.Contains("Main_Frm " & vbCrLf & "-----", ErrorLog())
        Assert.Contains("OpenTxtPredef -- ", ErrorLog())
        ' The failed read leaves the text untouched.
        OnUi(Sub() Assert.Equal("reste", Main.TextSorti_Txt.Text))
    End Sub
End Class
