Imports System.Net

<Collection("ui")>
Public Class AboutUpdateTests

    <Fact>
    Sub AboutOpensOffsetFromTheMainWindowAndAClickThereClosesIt()
        Start()
        OnUi(Sub()
                 Main.About_Mnu.PerformClick()
                 ' The About window opens 70 pixels right of and 110 pixels below the main
                 ' window's corner.
                 Assert.Equal(New Point(Main.Left + 70, Main.Top + 110), Opened(Of About_Frm).Single().Location)
                 ' A click on the main text box is enough to close the About window.
                 Raise(Main.TextSorti_Txt, "OnClick", EventArgs.Empty)
             End Sub)
        Assert.Empty(Opened(Of About_Frm))
    End Sub

    ''' <summary>The stub serves this file at the address the program names.</summary>
    Private ReadOnly served As String = Path.Combine(Environment.GetEnvironmentVariable("UPDATE_FILES"), "2013", "updatSpeekToTuto.ini")

    <Fact>
    Sub MenuCheckPromptsOnlyWhenTheServedNumberDiffers()
        Start()
        ' Between tests the served file holds "0", so the check matches and shows only the
        ' no-update box, which Boxes answers No.
        Assert.Equal({"Aucune mise à jour disponible"}, Boxes(Sub() Main.VerifUpdate_Mnu.PerformClick()))
        Try
            ' "3" differs from the number the program has, so the check offers the download.
            File.WriteAllText(served, "3")
            Assert.Equal({"Une mise à jour pour SpeekToTuto est diponible voulez-vous la télécharger ?"}, Boxes(Sub() Main.VerifUpdate_Mnu.PerformClick()))
            ' A served file that is not a number is logged, at start and from the menu, and the program goes on.
            File.WriteAllText(served, "abc")
            ' Restarting makes the start-up check read "abc" as well, and the filled font combo
            ' shows that start-up still completed.
            Start()
            OnUi(Sub() Assert.Equal(SortedFonts(), Main.FontSelectCombo_Mnu.Items.Cast(Of String)))
            ' From the menu, a non-numeric number shows no box at all.
            Assert.Empty(Boxes(Sub() Main.VerifUpdate_Mnu.PerformClick()))
        Finally
            ' Putting back "0" keeps later tests from seeing an update.
            File.WriteAllText(served, "0")
        End Try
        OnUi(Sub() Assert.True(Main.Visible))
    End Sub

    <Fact>
    Sub UnreachableServerIsLoggedAndTheProgramGoesOn()
        Start()
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        Try
            ' Nothing listens on loopback port 1, so every request through this proxy fails to
            ' connect.
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:1")
            Assert.Empty(Boxes(Sub() Main.VerifUpdate_Mnu.PerformClick()))
        Finally
            WebRequest.DefaultWebProxy = proxy
        End Try
        ' The log entry names the menu's check routine.
        Assert.Contains("UpdateVerifClik() -- ", ErrorLog())
        OnUi(Sub() Assert.True(Main.Visible))
    End Sub
End Class
