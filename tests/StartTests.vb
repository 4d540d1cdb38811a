''' <summary>
''' Covers start-up and shutdown: a first start with no registry key, no message files, no start
''' marker and no downloaded update file, and a close-then-start round trip of the saved settings.
''' The test settings are written through menus and keys, saved when the main window closes, and
''' read back after the next Start.
''' </summary>
<Collection("ui")>
Public Class StartTests

    <Fact>
    Sub FirstStartAppliesDefaultsCreatesMessagesAndChecksUpdate()
        ' Removing the message folder, the start marker and the downloaded update file makes this
        ' start behave as the first one.
        If Directory.Exists(Dir("msg")) Then Directory.Delete(Dir("msg"), True)
        File.Delete(Dir("start"))
        File.Delete(Path.Combine(Environment.GetEnvironmentVariable("temp"), "updatSpeekToTuto.ini"))
        Start(emptyRegistry:=True)
        OnUi(Sub()
                 Assert.True(Main.Visible)
                 Assert.Equal(New Size(750, 400), Main.Size)
                 ' The default 750x400 window gives a 714x300 text box.
                 Assert.Equal(New Size(714, 300), Main.TextSorti_Txt.Size)
                 Assert.Equal(New Font("Verdana", 10).Name, Main.TextSorti_Txt.Font.Name)
                 Assert.Equal(10.0F, Main.TextSorti_Txt.Font.Size)
                 Assert.Equal(Color.Black, Main.TextSorti_Txt.ForeColor)
                 Assert.Equal(Color.White, Main.TextSorti_Txt.BackColor)
                 Assert.Equal("760", Main.ValSizeOPT_Mnu.Text)
             End Sub)
        ' The first start creates messages 1 to 9.
        For n As Integer = 1 To 9
            Assert.True(File.Exists(Dir("msg", n & ".txt")))
        Next
        Assert.True(File.Exists(Dir("start")))
        ' The first start runs the update check: it saves "0" and leaves the downloaded file,
        ' which holds the served "0", in temp.
        Assert.Equal("0", Saved("VerifUpdate"))
        Assert.Equal("0", File.ReadAllText(Path.Combine(Environment.GetEnvironmentVariable("temp"), "updatSpeekToTuto.ini")))
    End Sub

    <Fact>
    Sub ClosingSavesSettingsAndNextStartRestoresThem()
        Start(emptyRegistry:=True)
        ' F2 sets the window to 600x480, which is saved on close and restored below.
        Press(Keys.F2)
        OnUi(Sub()
                 Main.SizeTxtCombo_Mnu.SelectedItem = "20"
                 Main.FontSelectCombo_Mnu.SelectedItem = "Courier New"
                 Main.ColorTxtRouge_Mnu.PerformClick()
                 Main.ColorFndBleu_Mnu.PerformClick()
                 Main.ValSizeOPT_Mnu.Text = "500"
                 Main.Close()
             End Sub)
        ' Closing saves the width as the string "600".
        Assert.Equal("600", Saved("SizeFormWidth"))
        Start()
        OnUi(Sub()
                 Assert.Equal(New Size(600, 480), Main.Size)
                 Assert.Equal(New Font("Courier New", 20).Name, Main.TextSorti_Txt.Font.Name)
                 Assert.Equal(20.0F, Main.TextSorti_Txt.Font.Size)
                 Assert.Equal(Color.Red, Main.TextSorti_Txt.ForeColor)
                 Assert.Equal(Color.Blue, Main.TextSorti_Txt.BackColor)
                 Assert.Equal("500", Main.ValSizeOPT_Mnu.Text)
             End Sub)
    End Sub
End Class
