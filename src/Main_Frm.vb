' Drives a resizable text window whose size, font and colors come from the current user's registry
' at load, change through menus and keyboard shortcuts, and are written back on exit or close.
' Main_Frm_Load prepares the predefined message files, runs the online version check and fills the
' font list, then hands over to ConfigSoft, which applies the stored settings and ends with
' ResizeALL. Shared fields such as FontSelecto, chgSize, FontColorSelect and FondColorSelect hold
' the current choices. The Active procedures apply these choices to TextSorti_Txt, and the Save
' procedures persist them. Error handlers throughout store a message in NotifERROR and call
' AlertERROR, which appends it to a log file.
Imports System.IO
Imports Microsoft.Win32

Public Class Main_Frm

    ''' <summary>
    ''' Count of annotation windows opened. ADDnotation raises it before each window, so the first
    ''' one is numbered 1.
    ''' </summary>
    Public m_ChildFormNumber As Integer
    ''' <summary>
    ''' Path read from the temp environment variable. The downloaded version file is kept here.
    ''' </summary>
    Dim FolderTemp As String = System.Environment.GetEnvironmentVariable("temp") ' definie le dossier temp
    ''' <summary>
    ''' Message that AlertERROR writes. Each handler sets it right before the call.
    ''' </summary>
    Dim NotifERROR As String
    ''' <summary>
    ''' Width and height are held as text: registry values arrive as text and are converted when
    ''' assigned to Me.Width and Me.Height.
    ''' </summary>
    Dim SizeFormWidth As String
    Dim SizeFormHeight As String
    ''' <summary>
    ''' Current font family name for TextSorti_Txt, saved under varFontSelecto by SaveFont.
    ''' </summary>
    Dim FontSelecto As String
    ''' <summary>
    ''' Text and background color codes, 1 to 8. ActiveForeColor and ActiveFondColor map them to
    ''' colors, and the codes themselves are what gets saved.
    ''' </summary>
    Dim FontColorSelect As String
    Dim FondColorSelect As String
    ''' <summary>
    ''' Holds a digit from "1" to "9", set by Ctrl+digit in TextSorti_Txt_KeyDown. OpenTxtPredef
    ''' builds the file name msg\digit.txt from it.
    ''' </summary>
    Dim ValTxtPredef As String ' variable utiliser pour ouvrois le bon texte prédefini 
    ''' <summary>
    ''' Holds 0 or 1, flipped by ActivEnterKey_Mnu_Click. Only 1 makes Enter in TextSorti_Txt clear
    ''' the text.
    ''' </summary>
    Dim EnterKey As String = 0 ' desactiver la touche entrer pour effacer 
    ''' <summary>
    ''' Current font size kept as text and saved under varchgSize. The Ctrl+Up and Ctrl+Down
    ''' shortcuts add to it and subtract from it numerically.
    ''' </summary>
    Dim chgSize As String
    Dim VitessTxtDefil As Integer = 1000 ' vitesse de defilement du texte; plus le chiffre est petit plus il est rapide

    ''' <summary>
    ''' These four are filled from the registry in ConfigSoft. When a value is absent they default
    ''' to Verdana, size 20, code 1 and code 0.
    ''' </summary>
    Public OPTFontSelecto As String ' variable pour la police de la fenetre option
    Public OPTchgSize As String ' variable pour la taille de la police de la fenetre option
    Public OPTFontColorSelect As String ' Variable Pour la couleur de la police de la fenetre option
    Public OPTFondColorSelect As String ' Variable Pour la couleur du fond de la fenetre option
    ''' <summary>
    ''' Value CreaUpdate writes to the registry at each load. The update checks compare the
    ''' downloaded number against it.
    ''' </summary>
    Dim VersionUpdt As String = "0"
    Dim NameSoft As String = "SpeekToTuto"
    Dim VerifUpdateWeb As Integer ' Variable pour stocké la version disponible sur le net
    Dim AdressFihUpdt As String = "http://updates.example/2013/updatSpeekToTuto.ini" ' Adress du fichier de mise à jour en ligne
    ''' <summary>
    ''' Joined to FolderTemp to form the download path, which both update checks delete, fill and
    ''' read.
    ''' </summary>
    Dim NameFihUpdtSave As String = "updatSpeekToTuto.ini" ' Nom du fichier à sauvegardé dans le dossiers temp
    Dim SiteUpdt As String = "http://updates.example/speektotuto" ' Adress de la page de téléchergement de l'applications

#Region "Line Form Click"
    ''' <summary>
    ''' Any click on the form, the text box or either strip closes the About window if it is open.
    ''' </summary>
    Private Sub Main_Frm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, TextSorti_Txt.Click, ToolStrip1.Click, StatusStrip1.Click
        If About_Frm.Visible = True Then
            About_Frm.Close()
        End If
    End Sub
#End Region

#Region "Line Form load parametre par defaut"
    ''' <summary>
    ''' Steps run in order: first-run setup, the registry version value, the online check, then the
    ''' font list. An exception skips the rest of this Try, but ConfigSoft still runs because it
    ''' sits after the handler.
    ''' </summary>
    Private Sub Main_Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ' The start marker is created last. If making the msg folder or any of the nine
            ' message files fails, the next launch repeats the whole setup, and File.Create writes
            ' each of those files again as empty. Ctrl+1 to Ctrl+9 later read these files.
            If File.Exists(Application.StartupPath & "\start") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\msg\")
                File.Create(Application.StartupPath & "\msg\1.txt").Close()
                File.Create(Application.StartupPath & "\msg\2.txt").Close()
                File.Create(Application.StartupPath & "\msg\3.txt").Close()
                File.Create(Application.StartupPath & "\msg\4.txt").Close()
                File.Create(Application.StartupPath & "\msg\5.txt").Close()
                File.Create(Application.StartupPath & "\msg\6.txt").Close()
                File.Create(Application.StartupPath & "\msg\7.txt").Close()
                File.Create(Application.StartupPath & "\msg\8.txt").Close()
                File.Create(Application.StartupPath & "\msg\9.txt").Close()
                File.Create(Application.StartupPath & "\start").Close()
            End If
            ' CreaUpdate must run before UpdateVerif, because the check compares the downloaded
            ' number with the value CreaUpdate writes.
            CreaUpdate()
            UpdateVerif() ' verif si il y a une mise a jours
            ' Each line of Texte_Font.txt becomes one font name in the combo, and setting Sorted
            ' afterwards puts the list in alphabetical order. A missing file throws, so the list
            ' stays empty and the error is logged.
            FontSelectCombo_Mnu.Items.AddRange(File.ReadAllLines(Application.StartupPath & "\Texte_Font.txt", System.Text.Encoding.Default))
            FontSelectCombo_Mnu.Sorted = True
        Catch ex As Exception
            NotifERROR = "Main_Frm_Load -- " & ex.Message
            AlertERROR()
        End Try
        ConfigSoft() ' Appeler la procédure ConfigSoft
    End Sub

    ''' <summary>
    ''' Reads every stored setting from the current user's registry key, falls back to a default
    ''' when a value is absent, and applies each one to the form or text box.
    ''' </summary>
    Private Sub ConfigSoft()
        Try
            'ConfigSoft Lancer les paramètres par defaut

            SizeFormWidth = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "SizeFormWidth", Nothing)
            ' A missing registry value comes back as Nothing, which VB compares as equal to "", so
            ' a first run gets a 750 by 400 form.
            If SizeFormWidth = "" Then SizeFormWidth = 750
            SizeFormHeight = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "SizeFormHeight", Nothing)
            If SizeFormHeight = "" Then SizeFormHeight = 400
            Me.Width = SizeFormWidth
            Me.Height = SizeFormHeight

            FontSelecto = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "varFontSelecto", Nothing)
            If FontSelecto = "" Then FontSelecto = "Verdana"
            chgSize = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "varchgSize", Nothing)
            If chgSize = "" Then chgSize = 10
            ' A stored size that is not valid makes this line throw. The handler then skips the
            ' color and option settings below, while ResizeALL still runs.
            TextSorti_Txt.Font = New Font(FontSelecto, chgSize)
            SizeTxtCombo_Mnu.Text = chgSize
            FontSelectCombo_Mnu.Text = FontSelecto
            FontColorSelect = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "varForColor", Nothing)
            ' Default text code 2 is black and default background code 1 is white, following the
            ' tables in ActiveForeColor and ActiveFondColor.
            If FontColorSelect = "" Then FontColorSelect = 2
            ActiveForeColor() ' Appeller la procédure ActiveForeColor

            FondColorSelect = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "varFondColor", Nothing)
            If FondColorSelect = "" Then FondColorSelect = 1
            ActiveFondColor() ' Appeller la procédure ActiveFondColor

            ''''''''' Variable de la fenetre d'options

            OPTchgSize = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "varchgSizeOPT", Nothing)
            If OPTchgSize = "" Then OPTchgSize = 20
            OPTFontSelecto = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "varFontSelectoOPT", Nothing)
            If OPTFontSelecto = "" Then OPTFontSelecto = "Verdana"
            OPTFontColorSelect = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "varForColorOPT", Nothing)
            If OPTFontColorSelect = "" Then OPTFontColorSelect = 1
            OPTFondColorSelect = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "varFondColorOPT", Nothing)
            If OPTFondColorSelect = "" Then OPTFondColorSelect = 0
            ' The annotation size setting lives in the ValSizeOPT_Mnu text. AddNote_Mnu_Click and
            ' Ctrl+F require it to be at least 150 before opening a note, and SaveSizeForm stores
            ' the text exactly as typed.
            ValSizeOPT_Mnu.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\SpeekToTuto", "SizeFormWidthOPT", Nothing)
            If ValSizeOPT_Mnu.Text = "" Then ValSizeOPT_Mnu.Text = 760

        Catch ex As Exception
            NotifERROR = "ConfigSoft() -- " & ex.Message
            AlertERROR()
        End Try
        ' Placed outside the Try so the text box is still fitted to the form when loading a
        ' setting failed.
        ResizeALL()
        ' FIN ConfigSoft Lancer les paramètres par defaut
    End Sub
#End Region

#Region ""
    ''' <summary>
    ''' Keeps the text box fitted whenever the form size changes, including each Width or Height
    ''' assignment in the size menus and shortcuts.
    ''' </summary>
    Private Sub Main_Frm_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        ResizeALL()
    End Sub

#End Region

#Region "Ligne Procedure ResizeALL"
    ''' <summary>
    ''' Fits TextSorti_Txt inside the form with fixed margins. For example, a 750 by 400 form gives
    ''' a 714 by 300 text box.
    ''' </summary>
    Private Sub ResizeALL()
        Try
            TextSorti_Txt.Width = Me.Width - 36
            TextSorti_Txt.Height = Me.Height - 100
        Catch ex As Exception
            NotifERROR = "ResizeALL() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region

#Region "Ligne Taille du Texte"
    Private Sub SizeTxtCombo_Mnu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeTxtCombo_Mnu.SelectedIndexChanged
        ' Taille du texte
        Try
            ' The font is built before chgSize takes the text, so a text that is not a valid size
            ' leaves both unchanged and SaveFont never stores it.
            TextSorti_Txt.Font = New Font(FontSelecto, SizeTxtCombo_Mnu.Text)
            chgSize = SizeTxtCombo_Mnu.Text
        Catch ex As Exception
            NotifERROR = "SizeTxtCombo_Mnu_SelectedIndexChanged -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region

#Region "Ligne Effacer Tous"
    ' Effacer Tous
    Private Sub ErazeText_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErazeText_Mnu.Click
        TextSorti_Txt.Text = ""
    End Sub
#End Region

#Region "Ligne Top Form"
    ' Affiche la fenêtre toujours au dessus des autres
    Private Sub TopForm_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopForm_Mnu.Click
        Try
            ' The menu caption doubles as the state. "Top" means the form is not yet topmost, and
            ' each click swaps the caption and TopMost together.
            If TopForm_Mnu.Text = "Top" Then
                Me.TopMost = True
                TopForm_Mnu.Text = "No top"
            Else
                Me.TopMost = False
                TopForm_Mnu.Text = "Top"
            End If
        Catch ex As Exception
            NotifERROR = "TopForm_Mnu_Click -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region ' Affiche la fenêtre toujours au dessus des autres

#Region "Ligne FontSelectCombo_Mnu"
    Private Sub FontSelectCombo_Mnu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontSelectCombo_Mnu.SelectedIndexChanged
        Try
            ' FontSelecto takes the new name before the font is built. Unlike the size handler, it
            ' therefore keeps the new value even when building the font fails, and SaveFont stores
            ' that value.
            FontSelecto = FontSelectCombo_Mnu.Text
            TextSorti_Txt.Font = New Font(FontSelecto, chgSize)
        Catch ex As Exception
            NotifERROR = "FontSelectCombo_Mnu_SelectedIndexChanged -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region

#Region "Ligne Ajouter famille de police"
    Private Sub AddFontTxt_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFontTxt_Mnu.Click
        Try
            ' Opens the font list file with the shell's default program so names can be added. The
            ' combo picks up new names only at the next start, since Main_Frm_Load is where it is
            ' filled.
            Process.Start(Application.StartupPath & "\Texte_Font.txt")
        Catch ex As Exception
            NotifERROR = "AddFontTxt_Mnu_Click -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region

#Region "Ligne EXIT"
    Private Sub Exit_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Mnu.Click

        ' End stops the program at once, so the FormClosed handler does not run. That is why this
        ' handler makes the same four save calls itself before End.
        SaveSizeForm() ' Appeller la procédure SaveSizeForm
        SaveFont() ' Appeller la procédure Save Font
        SaveForeColor() ' Appeller la procédure save ForeColor
        SaveFondColor() ' Appeller la procédure SaveFondColor
        End
    End Sub
#End Region

#Region "Ligne Save Font"
    Private Sub SaveFont()
        Try
            Dim cle As Microsoft.Win32.RegistryKey
            ' CreateSubKey opens the key, or creates it when absent, so saving also works on a
            ' first run.
            cle = Registry.CurrentUser.CreateSubKey("Software\lorraLia\SpeekToTuto")
            cle.SetValue("varFontSelecto", FontSelecto, RegistryValueKind.String) ' Sauvegarde Font
            cle.SetValue("varchgSize", chgSize, RegistryValueKind.String) ' Sauvegarde de la Taille
            cle.Close()
        Catch ex As Exception
            NotifERROR = "SaveFont() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region

#Region "Ligne Active/Désactiver Scroll Bar"
    Private Sub ActiverScrol_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActiverScrol_Mnu.Click

        ActiveScroll() ' Appeler la Procedure ActiveScroll()
    End Sub

    ''' <summary>
    ''' Toggles the vertical scrollbar, using the button's tooltip text as the state, and moves the
    ''' caret to the end of the text in both branches. The button and Ctrl+S both call it.
    ''' </summary>
    Private Sub ActiveScroll()
        Try
            If ActiverScrol_Mnu.ToolTipText = "Activer Scrollbar" Then
                TextSorti_Txt.ScrollBars = ScrollBars.Vertical
                ActiverScrol_Mnu.ToolTipText = "Désactiver Scrollbar"
                TextSorti_Txt.SelectionStart = TextSorti_Txt.Text.Length
            Else
                TextSorti_Txt.ScrollBars = ScrollBars.None
                ActiverScrol_Mnu.ToolTipText = "Activer Scrollbar"
                TextSorti_Txt.SelectionStart = TextSorti_Txt.Text.Length
            End If
        Catch ex As Exception
            NotifERROR = "ActiveScroll() -- " & ex.Message
            AlertERROR()
        End Try

    End Sub
#End Region

#Region "Ligne VerifUpdate_Mnu"
    Private Sub VerifUpdate_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerifUpdate_Mnu.Click
        UpdateVerifClik()
    End Sub
#End Region

#Region "Ligne Ajout Note"
    ''' <summary>
    ''' Checks the annotation size setting before calling ADDnotation. A value under 150 gets a
    ''' warning and no window.
    ''' </summary>
    Private Sub AddNote_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNote_Mnu.Click
        Try
            ' Non-numeric text throws here; the error is logged and, as with the Ctrl+F shortcut,
            ' no window opens.
            Dim verifINT As Integer = ValSizeOPT_Mnu.Text
            ' For example, 120 is refused while 150 passes.
            If verifINT < 150 Then
                MessageBox.Show("La valeur choisi pour la taille de la fenétre d'annotation n'est pas valide! La valeur minimale est de 150.", "SpeekToTuto", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Catch ex As Exception
            NotifERROR = "AddNote_Mnu_Click -- " & ex.Message
            AlertERROR()
            Exit Sub
        End Try
        ADDnotation()
    End Sub
#End Region

#Region "Ligne Logo Mnu"
    Private Sub OpenLOGO_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenLOGO_Mnu.Click
        Logo_Frm.Show()
        ' The logo window is placed on the main form's top left corner.
        Logo_Frm.Left = Me.Left
        Logo_Frm.Top = Me.Top
    End Sub
#End Region

#Region "Ligne About"
    Private Sub About_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles About_Mnu.Click
        About_Frm.Show()
        ' About opens offset 70 pixels right of and 110 pixels below the main form's corner.
        About_Frm.Left = Me.Left + 70
        About_Frm.Top = Me.Top + 110
    End Sub
#End Region

#Region "Ligne Modifier Messages préfénis"
    Private Sub ModifMessPredef_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifMessPredef_Mnu.Click
        ' Opens the msg folder in the shell so the nine message files can be edited. Changes apply
        ' at the next Ctrl+digit, because OpenTxtPredef reads the file each time.
        Process.Start(Application.StartupPath & "\msg")
    End Sub
#End Region

#Region "Sub Procedure ADDnotation"
    ''' <summary>
    ''' Creates a new note window on each call, so several can be open at once. Each one is placed
    ''' at the main form's left edge, 40 pixels above its top.
    ''' </summary>
    Private Sub ADDnotation()
        Try
            Dim noteWin As New TextTrans_Frm
            ' This class only raises the counter, so numbers keep rising through the session even
            ' after notes are closed.
            m_ChildFormNumber = m_ChildFormNumber + 1
            TextTrans_Frm.Text = "Annotations: " & m_ChildFormNumber
            noteWin.Show()
            noteWin.Left = Me.Left
            noteWin.Top = Me.Top - 40
        Catch ex As Exception
            NotifERROR = "ADDnotation() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region

#Region "Ligne Size Form"
    ' Controle Taille Form
    Private Sub SizeForm320x240_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeForm320x240_Mnu.Click

        ' These menu sizes match F1 to F5 in TextSorti_Txt_KeyDown. Unlike those keys, the menu
        ' handlers do not call verifMAXIMIZ first.
        Me.Width = 320
        Me.Height = 240

    End Sub

    Private Sub SizeForm600x480_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeForm600x480_Mnu.Click

        Me.Width = 600
        Me.Height = 480

    End Sub

    Private Sub SizeForm750x400_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeForm750x400_Mnu.Click

        Me.Width = 750
        Me.Height = 400

    End Sub

    Private Sub SizeForm900x500_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeForm900x500_Mnu.Click

        Me.Width = 900
        Me.Height = 500

    End Sub

    Private Sub SizeForm1024x768_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeForm1024x768_Mnu.Click

        Me.Width = 1024
        Me.Height = 768

    End Sub

    Private Sub EcranPlein_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EcranPlein_Mnu.Click

        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Writes the form size and the annotation size text under the application key. If the form is
    ''' maximized at that moment, Width and Height are the maximized size, and that size is what
    ''' ConfigSoft restores at the next start.
    ''' </summary>
    Private Sub SaveSizeForm()
        Try
            Dim cle As Microsoft.Win32.RegistryKey
            cle = Registry.CurrentUser.CreateSubKey("Software\lorraLia\SpeekToTuto")
            cle.SetValue("SizeFormWidth", CStr(Me.Width), RegistryValueKind.String) ' Sauvegarde la taille du formulaire SpeekToTuto
            cle.SetValue("SizeFormHeight", CStr(Me.Height), RegistryValueKind.String) ' Sauvegarde la taille du formulaire SpeekToTuto ( Hauteur )
            cle.SetValue("SizeFormWidthOPT", ValSizeOPT_Mnu.Text, RegistryValueKind.String)
            cle.Close()

        Catch ex As Exception
            NotifERROR = "SaveSizeForm() -- " & ex.Message
            AlertERROR()
        End Try

    End Sub

#End Region

#Region "Ligne Color FORE Font"

    ''' <summary>
    ''' Each color item only sets its code and lets ActiveForeColor apply it. The codes are 1 white,
    ''' 2 black, 3 lime green, 4 red, 5 blue, 6 orange, 7 gray and 8 yellow.
    ''' </summary>
    Private Sub ColorTxtBlanc_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTxtBlanc_Mnu.Click
        FontColorSelect = 1
        ActiveForeColor()
    End Sub

    Private Sub ColorTxtNoir_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTxtNoir_Mnu.Click
        FontColorSelect = 2
        ActiveForeColor()
    End Sub

    Private Sub ColorTxtVert_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTxtVert_Mnu.Click
        FontColorSelect = 3
        ActiveForeColor()
    End Sub

    Private Sub ColorTxtRouge_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTxtRouge_Mnu.Click
        FontColorSelect = 4
        ActiveForeColor()
    End Sub

    Private Sub ColorTxtBleu_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTxtBleu_Mnu.Click
        FontColorSelect = 5
        ActiveForeColor()
    End Sub

    Private Sub ColorTxtOrange_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTxtOrange_Mnu.Click
        FontColorSelect = 6
        ActiveForeColor()
    End Sub

    Private Sub ColorTxtGris_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTxtGris_Mnu.Click
        FontColorSelect = 7
        ActiveForeColor()
    End Sub

    Private Sub ColorTxtJaune_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTxtJaune_Mnu.Click
        FontColorSelect = 8
        ActiveForeColor()
    End Sub

    ''' <summary>
    ''' Compares the code with each value in turn. FontColorSelect is text, so "3" = 3 matches
    ''' through numeric conversion. A numeric code outside 1 to 8 leaves the color unchanged, and
    ''' text that is not numeric throws and is logged.
    ''' </summary>
    Private Sub ActiveForeColor()
        Try
            If FontColorSelect = 1 Then TextSorti_Txt.ForeColor = Color.White
            If FontColorSelect = 2 Then TextSorti_Txt.ForeColor = Color.Black
            If FontColorSelect = 3 Then TextSorti_Txt.ForeColor = Color.LimeGreen
            If FontColorSelect = 4 Then TextSorti_Txt.ForeColor = Color.Red
            If FontColorSelect = 5 Then TextSorti_Txt.ForeColor = Color.Blue
            If FontColorSelect = 6 Then TextSorti_Txt.ForeColor = Color.Orange
            If FontColorSelect = 7 Then TextSorti_Txt.ForeColor = Color.Gray
            If FontColorSelect = 8 Then TextSorti_Txt.ForeColor = Color.Yellow
        Catch ex As Exception
            NotifERROR = "ActiveForeColor() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
    Private Sub SaveForeColor()
        Try
            Dim cle As Microsoft.Win32.RegistryKey ' Savg Color font
            cle = Registry.CurrentUser.CreateSubKey("Software\lorraLia\SpeekToTuto")
            ' The code is stored rather than the color, so at the next start ConfigSoft feeds it
            ' back through ActiveForeColor.
            cle.SetValue("varForColor", FontColorSelect, RegistryValueKind.String) ' Sauvegarde de la couleur Font
            cle.Close()
        Catch ex As Exception
            NotifERROR = "SaveForeColor() -- " & ex.Message
            AlertERROR()
        End Try
        ' Fin Save Color font
    End Sub
#End Region

#Region "Ligne Color Fond"
    ''' <summary>
    ''' Uses the same codes as the text color items, applied to the background by ActiveFondColor.
    ''' </summary>
    Private Sub ColorFndBlanc_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorFndBlanc_Mnu.Click
        FondColorSelect = 1
        ActiveFondColor() ' Appeler la procédure ActiveFondColor
    End Sub

    Private Sub ColorFndNoir_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorFndNoir_Mnu.Click
        FondColorSelect = 2
        ActiveFondColor() ' Appeler la procédure ActiveFondColor
    End Sub

    Private Sub ColorFndVert_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorFndVert_Mnu.Click
        FondColorSelect = 3
        ActiveFondColor() ' Appeler la procédure ActiveFondColor
    End Sub

    Private Sub ColorFndRouge_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorFndRouge_Mnu.Click
        FondColorSelect = 4
        ActiveFondColor() ' Appeler la procédure ActiveFondColor
    End Sub

    Private Sub ColorFndBleu_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorFndBleu_Mnu.Click
        FondColorSelect = 5
        ActiveFondColor() ' Appeler la procédure ActiveFondColor
    End Sub

    Private Sub ColorFndOrange_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorFndOrange_Mnu.Click
        FondColorSelect = 6
        ActiveFondColor() ' Appeler la procédure ActiveFondColor
    End Sub

    Private Sub ColorFndGris_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorFndGris_Mnu.Click
        FondColorSelect = 7
        ActiveFondColor() ' Appeler la procédure ActiveFondColor
    End Sub

    Private Sub ColorFndJaune_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorFndJaune_Mnu.Click
        FondColorSelect = 8
        ActiveFondColor() ' Appeler la procédure ActiveFondColor
    End Sub

    Private Sub ActiveFondColor()
        Try
            If FondColorSelect = 1 Then TextSorti_Txt.BackColor = Color.White
            If FondColorSelect = 2 Then TextSorti_Txt.BackColor = Color.Black
            If FondColorSelect = 3 Then TextSorti_Txt.BackColor = Color.LimeGreen
            If FondColorSelect = 4 Then TextSorti_Txt.BackColor = Color.Red
            If FondColorSelect = 5 Then TextSorti_Txt.BackColor = Color.Blue
            If FondColorSelect = 6 Then TextSorti_Txt.BackColor = Color.Orange
            If FondColorSelect = 7 Then TextSorti_Txt.BackColor = Color.Gray
            If FondColorSelect = 8 Then TextSorti_Txt.BackColor = Color.Yellow
        Catch ex As Exception
            NotifERROR = "ActiveFondColor() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    Private Sub SaveFondColor()
        Try
            Dim cle As Microsoft.Win32.RegistryKey
            cle = Registry.CurrentUser.CreateSubKey("Software\lorraLia\SpeekToTuto")
            cle.SetValue("varFondColor", FondColorSelect, RegistryValueKind.String) ' Sauvegarde de la couleur du Fond
            cle.Close()

        Catch ex As Exception
            NotifERROR = "SaveFondColor() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

#End Region

#Region "Ligne Main_Frm_FormClosed Sortie par alt F4 ou croix rouge"
    ' sortie par alt+f4 ou la croix du form

    Private Sub Main_Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on Alt+F4 or the close box. Exit_Mnu_Click makes the same four calls before End,
        ' because End would skip this handler.
        SaveSizeForm() ' Appeler la procédure SaveSizeForm
        SaveFont() ' Appeler la procédure Save Font
        SaveForeColor() ' Appeler la procédure save ForeColor
        SaveFondColor() ' Appeler la procédure SaveFondColor
    End Sub
#End Region

#Region "Ligne Active Désactive Touche Entre pour effacer"
    Private Sub ActivEnterKey_Mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivEnterKey_Mnu.Click

        Try
            ' The caption doubles as the state. A click while it shows the activate text sets
            ' EnterKey to 1 and swaps the caption, and any other caption sets it back to 0.
            If ActivEnterKey_Mnu.Text = "Active touche Entrée pour effacer" Then
                EnterKey = 1
                ActivEnterKey_Mnu.Text = "Désactiver touche Entrée pour effacer"
            Else
                EnterKey = 0
                ActivEnterKey_Mnu.Text = "Active touche Entrée pour effacer"
            End If
        Catch ex As Exception
            NotifERROR = "ActivEnterKey_Mnu_Click() -- " & ex.Message
            AlertERROR()
        End Try

    End Sub
#End Region

#Region "Ligne Drag&Drop"
    Private Sub TextSorti_Txt_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextSorti_Txt.DragDrop
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                Dim files As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
                ' Only the first dropped file is read, with the system's default code page. Its
                ' text replaces the content instead of being appended, as the message shortcuts
                ' do.
                TextSorti_Txt.Text = My.Computer.FileSystem.ReadAllText(files(0), System.Text.Encoding.Default)

            End If
        Catch ex As Exception
            NotifERROR = "TextSorti_Txt_DragDrop -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    Private Sub TextSorti_Txt_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextSorti_Txt.DragEnter
        Try
            ' Without a file list, the effect keeps its default and the drop is refused, so
            ' DragDrop only receives file drops.
            If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then

                e.Effect = DragDropEffects.All

            End If
        Catch ex As Exception
            NotifERROR = "TextSorti_Txt_DragEnter -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region

#Region "Ligne TextSorti_Txt_KeyDown"
    ''' <summary>
    ''' Keyboard hub for the text box. Each check is a separate If, and any exception ends the whole
    ''' handler and is logged.
    ''' </summary>
    Private Sub TextSorti_Txt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextSorti_Txt.KeyDown
        Try
            ' Enter clears the text only after ActivEnterKey_Mnu_Click has set EnterKey to 1.
            If EnterKey = 1 Then
                If e.KeyCode = Keys.Enter Then
                    TextSorti_Txt.Text = ""
                End If
            End If

            If e.Control = True And e.KeyCode = Keys.Up Then
                ' VB adds the string and the number numerically, for example "10" + 1 gives 11. At
                ' 0 or below the Font constructor throws, the error is logged, and chgSize keeps
                ' its last valid size.
                chgSize = chgSize + 1
                TextSorti_Txt.Font = New Font(FontSelecto, chgSize)
            End If

            If e.Control = True And e.KeyCode = Keys.Down Then
                ' The font is built from chgSize - 1 before chgSize changes, so a size that fails
                ' leaves chgSize as it was. For example, 10 becomes 9, but from 1 the size 0 is
                ' refused and chgSize stays 1.
                TextSorti_Txt.Font = New Font(FontSelecto, chgSize - 1)
                chgSize = chgSize - 1
            End If

            ' F1 to F5 first restore a maximized form through verifMAXIMIZ so the new width and
            ' height take effect. F6 maximizes the form instead.
            If e.KeyCode = Keys.F1 Then
                verifMAXIMIZ()
                Me.Width = 320
                Me.Height = 240
            End If

            If e.KeyCode = Keys.F2 Then
                verifMAXIMIZ()
                Me.Width = 600
                Me.Height = 480
            End If

            If e.KeyCode = Keys.F3 Then
                verifMAXIMIZ()
                Me.Width = 750
                Me.Height = 400
            End If

            If e.KeyCode = Keys.F4 Then
                verifMAXIMIZ()
                Me.Width = 900
                Me.Height = 500
            End If

            If e.KeyCode = Keys.F5 Then
                verifMAXIMIZ()
                Me.Width = 1024
                Me.Height = 768
            End If

            If e.KeyCode = Keys.F6 Then
                Me.WindowState = FormWindowState.Maximized
            End If

            ' Ctrl+1 to Ctrl+9 set the file digit, then OpenTxtPredef appends that message file to
            ' the text.
            If e.Control = True And e.KeyCode = Keys.D1 Then
                ValTxtPredef = "1"
                OpenTxtPredef()
            End If

            If e.Control = True And e.KeyCode = Keys.D2 Then
                ValTxtPredef = "2"
                OpenTxtPredef()
            End If

            If e.Control = True And e.KeyCode = Keys.D3 Then
                ValTxtPredef = "3"
                OpenTxtPredef()
            End If

            If e.Control = True And e.KeyCode = Keys.D4 Then
                ValTxtPredef = "4"
                OpenTxtPredef()
            End If

            If e.Control = True And e.KeyCode = Keys.D5 Then
                ValTxtPredef = "5"
                OpenTxtPredef()
            End If

            If e.Control = True And e.KeyCode = Keys.D6 Then
                ValTxtPredef = "6"
                OpenTxtPredef()
            End If

            If e.Control = True And e.KeyCode = Keys.D7 Then
                ValTxtPredef = "7"
                OpenTxtPredef()
            End If

            If e.Control = True And e.KeyCode = Keys.D8 Then
                ValTxtPredef = "8"
                OpenTxtPredef()
            End If

            If e.Control = True And e.KeyCode = Keys.D9 Then
                ValTxtPredef = "9"
                OpenTxtPredef()
            End If


            ' Ctrl+S shares ActiveScroll with the scrollbar button, so both follow the same
            ' tooltip state.
            If e.Control = True And e.KeyCode = Keys.S Then
                ActiveScroll() ' Appeler la Procedure ActiveScroll()
            End If
            If e.Control = True And e.KeyCode = Keys.F Then 'Touche de raccourci pour afficher la fenêtre des annotation
                ' Applies the same 150 minimum as AddNote_Mnu_Click. The Exit Sub on a refused
                ' size skips the checks below, none of which matches Ctrl+F anyway.
                Dim verifINT As Integer = ValSizeOPT_Mnu.Text
                If verifINT < 150 Then
                    MessageBox.Show("La valeur choisi pour la taille de la fenétre d'annotation n'est pas valide! La valeur minimale est de 150.", "SpeekToTuto", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ADDnotation()
            End If

            'Touche de raccourci pour activer/desactiver la couleur de la police ou du fond

            If e.Control = True And e.KeyCode = Keys.NumPad0 Then ' Activer/Désactiver la couleur du texte ou du fond  
                ' The valColorFNDTXT text is the mode for Ctrl+NumPad1 to Ctrl+NumPad8: "0" sends
                ' the code to the text color, and any other text sends it to the background.
                ' Ctrl+NumPad0 flips the mode, and any text other than "0" becomes "0".
                If valColorFNDTXT.Text = "0" Then
                    valColorFNDTXT.Text = "1"
                Else
                    valColorFNDTXT.Text = "0"
                End If
            End If

            'Couleur font
            If e.Control = True And e.KeyCode = Keys.NumPad1 Then
                ' For example, Ctrl+NumPad4 in mode "0" sets text color code 4, red. In mode "1"
                ' the same key makes the background red.
                If valColorFNDTXT.Text = "0" Then
                    FontColorSelect = 1
                    ActiveForeColor()
                Else
                    FondColorSelect = 1
                    ActiveFondColor() ' Appeler la procédure ActiveFondColor
                End If
            End If
            If e.Control = True And e.KeyCode = Keys.NumPad2 Then
                If valColorFNDTXT.Text = "0" Then
                    FontColorSelect = 2
                    ActiveForeColor()
                Else
                    FondColorSelect = 2
                    ActiveFondColor() ' Appeler la procédure ActiveFondColor
                End If
            End If
            If e.Control = True And e.KeyCode = Keys.NumPad3 Then
                If valColorFNDTXT.Text = "0" Then
                    FontColorSelect = 3
                    ActiveForeColor()
                Else
                    FondColorSelect = 3
                    ActiveFondColor() ' Appeler la procédure ActiveFondColor
                End If
            End If
            If e.Control = True And e.KeyCode = Keys.NumPad4 Then
                If valColorFNDTXT.Text = "0" Then
                    FontColorSelect = 4
                    ActiveForeColor()
                Else
                    FondColorSelect = 4
                    ActiveFondColor() ' Appeler la procédure ActiveFondColor
                End If
            End If
            If e.Control = True And e.KeyCode = Keys.NumPad5 Then
                If valColorFNDTXT.Text = "0" Then
                    FontColorSelect = 5
                    ActiveForeColor()
                Else
                    FondColorSelect = 5
                    ActiveFondColor() ' Appeler la procédure ActiveFondColor
                End If
            End If
            If e.Control = True And e.KeyCode = Keys.NumPad6 Then
                If valColorFNDTXT.Text = "0" Then
                    FontColorSelect = 6
                    ActiveForeColor()
                Else
                    FondColorSelect = 6
                    ActiveFondColor() ' Appeler la procédure ActiveFondColor
                End If
            End If
            If e.Control = True And e.KeyCode = Keys.NumPad7 Then
                If valColorFNDTXT.Text = "0" Then
                    FontColorSelect = 7
                    ActiveForeColor()
                Else
                    FondColorSelect = 7
                    ActiveFondColor() ' Appeler la procédure ActiveFondColor
                End If
            End If
            If e.Control = True And e.KeyCode = Keys.NumPad8 Then
                If valColorFNDTXT.Text = "0" Then
                    FontColorSelect = 8
                    ActiveForeColor()
                Else
                    FondColorSelect = 8
                    ActiveFondColor() ' Appeler la procédure ActiveFondColor
                End If
            End If
            'Fin couleur du fond

        Catch ex As Exception
            NotifERROR = "TextSorti_Txt_KeyDown -- " & ex.Message
            AlertERROR()
        End Try

    End Sub
#End Region

#Region "Ligne Message prédefini"
    ''' <summary>
    ''' Appends the chosen message file to the text, then moves the caret to the end and scrolls
    ''' there so the added text is visible. A missing file throws, is logged, and leaves the text
    ''' unchanged.
    ''' </summary>
    Private Sub OpenTxtPredef()
        Try
            Dim SR As StreamReader
            SR = New StreamReader(Application.StartupPath & "\msg\" & ValTxtPredef & ".txt", System.Text.Encoding.Default)
            TextSorti_Txt.Text = TextSorti_Txt.Text & SR.ReadToEnd
            TextSorti_Txt.SelectionStart = TextSorti_Txt.Text.Length
            TextSorti_Txt.ScrollToCaret()
            SR.Close()
        Catch ex As Exception
            NotifERROR = "OpenTxtPredef -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region

#Region "Sub verifMAXIMIZ() Verif si MAXIMIZE"
    ''' <summary>
    ''' Returns a maximized form to Normal so the width and height set right after this call take
    ''' effect.
    ''' </summary>
    Private Sub verifMAXIMIZ()
        Try
            If Me.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
            End If
        Catch ex As Exception
            NotifERROR = "verifMAXIMIZ -- " & ex.Message
            AlertERROR()
        End Try
    End Sub
#End Region

    'START Verif Update
#Region "Ligne Update"
    ''' <summary>
    ''' Writes VersionUpdt under the application key at each load. The value both update checks read
    ''' back is therefore the one written here.
    ''' </summary>
    Private Sub CreaUpdate()
        Try
            Dim cle As Microsoft.Win32.RegistryKey
            cle = Registry.CurrentUser.CreateSubKey("Software\lorraLia\" & NameSoft)
            cle.SetValue("VerifUpdate", VersionUpdt, RegistryValueKind.String)
        Catch ex As Exception
            NotifERROR = "CreaUpdate -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    ''' <summary>
    ''' Startup check: deletes any old copy, downloads the version file, reads it whole and compares
    ''' it with the registry value. A difference offers the update, and equal values stay silent.
    ''' </summary>
    Private Sub UpdateVerif()
        If System.IO.File.Exists(FolderTemp & "\" & NameFihUpdtSave) = True Then
            Kill(FolderTemp & "\" & NameFihUpdtSave)
        End If
        Try
            My.Computer.Network.DownloadFile(AdressFihUpdt, FolderTemp & "\" & NameFihUpdtSave)
            Dim lecture As IO.StreamReader
            lecture = New IO.StreamReader(FolderTemp & "\" & NameFihUpdtSave, System.Text.Encoding.Default)
            Dim VerifUpdtFIH As String = lecture.ReadToEnd
            lecture.Close()
            ' VerifUpdateWeb is an Integer, so the downloaded text must convert to a number.
            ' Otherwise the conversion throws and the handler below runs, the reader already closed.
            VerifUpdateWeb = VerifUpdtFIH
            Dim VerifUpdtKEY As String
            VerifUpdtKEY = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\" & NameSoft, "VerifUpdate", Nothing)
            ' The Integer and the text compare numerically. A downloaded "2" against a stored "0"
            ' differs and prompts, while "0" against "0" does not.
            If VerifUpdateWeb <> VerifUpdtKEY Then
                AnnonceUpdate()
            End If
        Catch ex As Exception
            ' On any failure in the Try, such as a failed download, an empty file is left at the
            ' temp path before the error is logged.
            File.Create(FolderTemp & "\" & NameFihUpdtSave).Close()
            NotifERROR = "UpdateVerif() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    ''' <summary>
    ''' Menu version of the check. It differs from UpdateVerif only by telling the user when no
    ''' update is found.
    ''' </summary>
    Private Sub UpdateVerifClik()
        If System.IO.File.Exists(FolderTemp & "\" & NameFihUpdtSave) = True Then
            Kill(FolderTemp & "\" & NameFihUpdtSave)
        End If
        Try
            My.Computer.Network.DownloadFile(AdressFihUpdt, FolderTemp & "\" & NameFihUpdtSave)
            Dim lecture As IO.StreamReader
            lecture = New IO.StreamReader(FolderTemp & "\" & NameFihUpdtSave, System.Text.Encoding.Default)
            Dim VerifUpdtFIH As String = lecture.ReadToEnd
            lecture.Close()
            VerifUpdateWeb = VerifUpdtFIH
            Dim VerifUpdtKEY As String
            VerifUpdtKEY = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\lorraLia\" & NameSoft, "VerifUpdate", Nothing)
            If VerifUpdateWeb <> VerifUpdtKEY Then
                AnnonceUpdate()
            Else
                MsgBox("Aucune mise à jour disponible", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            File.Create(FolderTemp & "\" & NameFihUpdtSave).Close()
            NotifERROR = "UpdateVerifClik() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    ''' <summary>
    ''' Answering Yes opens the download page with the shell and then ends the program with End,
    ''' which skips FormClosed and therefore the settings saves. Answering No returns, and the
    ''' program carries on.
    ''' </summary>
    Private Sub AnnonceUpdate()
        If MessageBox.Show("Une mise à jour pour " & NameSoft & " est diponible voulez-vous la télécharger ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                Process.Start(SiteUpdt)
                End
            Catch ex As Exception
                NotifERROR = "AnnonceUpdate() -- " & ex.Message
                AlertERROR()
                Exit Sub
            End Try
        End If
    End Sub
#End Region
    'END Verif Update

#Region "ERROR LOG FILE"
    ''' <summary>
    ''' Appends one framed block per error to msgERROR.txt in the startup folder, with the time and
    ''' NotifERROR. AppendText creates the file if it is missing. A failure here is only stored in
    ''' NotifERROR, so logging never calls itself again.
    ''' </summary>
    Private Sub AlertERROR()
        Try

            Dim m_ecriture As IO.StreamWriter = File.AppendText(System.Windows.Forms.Application.StartupPath & "\msgERROR.txt")
            m_ecriture.Write("############################################################" & vbCrLf)
            m_ecriture.Write(Date.Now & " - SpeekToTuto error message - Main_Frm " & vbCrLf)
            m_ecriture.Write("------------------------------------------------------------" & vbCrLf)
            m_ecriture.Write(NotifERROR & vbCrLf)
            m_ecriture.Write("############################################################" & vbCrLf)
            m_ecriture.WriteLine()
            m_ecriture.Close()
        Catch ex As Exception
            NotifERROR = "AlertERROR() -- " & ex.Message
            Exit Sub
        End Try
    End Sub
#End Region

End Class
