''' <summary>
''' Checks the windows opened from the main one: the logo window, the note strips and a strip's
''' options window. It covers where each opens, dragging, closing on double-click, the minimum strip
''' width, and options that are saved on close. Drag simulates a left-button press and a one-pixel
''' move, then checks that the window follows the cursor. Strips are counted through
''' Application.OpenForms. Option changes are checked after Wait lets the UI thread's timers run for
''' a while.
''' </summary>
<Collection("ui")>
Public Class NoteTests

    ''' <summary>A left-button press at (30, 40) in the handle then a move puts the window at the cursor less that point in the window.</summary>
    Private Sub Drag(ByVal window As Form, ByVal handle As Control)
        Raise(handle, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 30, 40, 0))
        Raise(handle, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 31, 41, 0))
        ' For a child handle at (10, 5) in its window, the grab point is (40, 45), so the window
        ' should sit at the cursor less (40, 45).
        Dim grab As New Size(If(handle Is window, New Point(30, 40), handle.Location + New Size(30, 40)))
        Assert.Equal(Point.Subtract(Control.MousePosition, grab), window.Location)
    End Sub

    <Fact>
    Sub LogoOpensAtTheCornerMovesAndClosesOnDoubleClick()
        Start()
        OnUi(Sub() Main.OpenLOGO_Mnu.PerformClick())
        ' Waiting 300 ms lets the UI thread's timers run before the logo is inspected.
        Wait(300)
        OnUi(Sub()
                 Dim logo As Logo_Frm = Opened(Of Logo_Frm).Single()
                 Assert.True(logo.TopMost)
                 ' The logo opens on the main window's corner.
                 Assert.Equal(Main.Location, logo.Location)
                 Assert.NotNull(logo.picLogo.Image)
                 Drag(logo, logo.picLogo)
                 Raise(logo.picLogo, "OnDoubleClick", EventArgs.Empty)
             End Sub)
        Assert.Empty(Opened(Of Logo_Frm))
    End Sub

    <Fact>
    Sub StripOpensFromButtonAndCtrlFAtTheSetWidthMovesAndClosesOnDoubleClick()
        Start()
        OnUi(Sub()
                 Main.ValSizeOPT_Mnu.Text = "300"
                 Main.AddNote_Mnu.PerformClick()
             End Sub)
        ' The button has opened one strip and Ctrl+F opens a second, which is why there are two.
        Press(Keys.Control Or Keys.F)
        Dim strips As List(Of TextTrans_Frm) = Opened(Of TextTrans_Frm)()
        Assert.Equal(2, strips.Count)
        OnUi(Sub()
                 Dim strip As TextTrans_Frm = strips(1)
                 ' A strip is 20 pixels wider than the width set in the menu: 300 gives a text box
                 ' of 300 and a window of 320.
                 Assert.Equal(320, strip.Width)
                 Assert.Equal(300, strip.TextAffih_Txt.Width)
                 ' New strips open 40 pixels above the main window's top.
                 Assert.Equal(New Point(Main.Left, Main.Top - 40), strip.Location)
                 Drag(strip, strip)
                 Raise(strip.TextAffih_Txt, "OnDoubleClick", EventArgs.Empty)
             End Sub)
        ' A double-click on a strip's text closes only that strip.
        Assert.Single(Opened(Of TextTrans_Frm))
    End Sub

    <Fact>
    Sub StripWidthUnder150WarnsAndOpensNoStripFromButtonOrCtrlF()
        Start()
        ' 149 is one below the 150 minimum.
        OnUi(Sub() Main.ValSizeOPT_Mnu.Text = "149")
        Dim seen As List(Of String) = Boxes(Sub() Main.AddNote_Mnu.PerformClick())
        ' Both the button and Ctrl+F show the warning, and neither opens a strip.
        seen.AddRange(Boxes(Sub() Press(Keys.Control Or Keys.F)))
        Assert.Equal(2, seen.Count)
        Assert.All(seen, Sub(text) Assert.Contains("La valeur minimale est de 150.", text))
        Assert.Empty(Opened(Of TextTrans_Frm))
    End Sub

    <Fact>
    Sub OptionsBesideTheStripSetItsLookSaveOnCloseAndComeBackOnNextStart()
        Start()
        OnUi(Sub() Main.AddNote_Mnu.PerformClick())
        Dim strip As TextTrans_Frm = Opened(Of TextTrans_Frm).Single()
        ' A right-click on the strip opens its options window.
        OnUi(Sub() Raise(strip, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
        Dim options As OptionNote_Frm = Opened(Of OptionNote_Frm).Single()
        OnUi(Sub()
                 ' The options window sits against the strip's right edge, level with its top.
                 Assert.Equal(New Point(strip.Right, strip.Top), options.Location)
                 Assert.Equal("Annotations: " & Main.m_ChildFormNumber, options.Text)
                 Assert.Equal(SortedFonts(), options.FontTxt_Cbx.Items.Cast(Of String))
                 options.ColorTxt_Cbx.SelectedIndex = 3
                 ' Combo indices 3 and 4 give red text and a blue background.
                 options.ColorFnd_Cbx.SelectedIndex = 4
                 options.SizeTxt_Cbx.SelectedItem = "30"
                 options.FontTxt_Cbx.SelectedItem = "Courier New"
             End Sub)
        Wait(300)
        OnUi(Sub()
                 Assert.Equal(Color.Red, strip.TextAffih_Txt.ForeColor)
                 Assert.Equal(Color.Blue, strip.TextAffih_Txt.BackColor)
                 Assert.Equal(30.0F, strip.TextAffih_Txt.Font.Size)
                 Assert.Equal(New Font("Courier New", 30).Name, strip.TextAffih_Txt.Font.Name)
                 ' Closing the options window is what saves the choices to the registry.
                 options.Close()
             End Sub)
        Assert.Equal("Courier New", Saved("varFontSelectoOPT"))
        Start()
        OnUi(Sub()
                 ' The restored options come back as strings.
                 Assert.Equal("3", Main.OPTFontColorSelect)
                 Assert.Equal("4", Main.OPTFondColorSelect)
                 Assert.Equal("30", Main.OPTchgSize)
                 Assert.Equal("Courier New", Main.OPTFontSelecto)
             End Sub)
    End Sub
End Class
