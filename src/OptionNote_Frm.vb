''' <summary>
''' Lets the user pick a note font, size, text colour and background colour, and saves those choices
''' to the registry. On load, the font combo box is filled from Texte_Font.txt in the startup folder
''' and sorted. Each selection change copies the choice into a shared field on Main_Frm. On close,
''' SaveFont writes those four Main_Frm fields to a current-user registry key. Each handler that
''' catches an exception first sets NotifERROR and then calls AlertERROR, which appends that message
''' to msgERROR.txt.
''' </summary>
Public Class OptionNote_Frm
    Public FrmEXEC As String
    ''' <summary>
    ''' NotifERROR carries the message that AlertERROR writes, so it must be set before each
    ''' AlertERROR call.
    ''' </summary>
    Dim chgSize, FontSelecto, NotifERROR As String


    Private Sub OptionNote_Frm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' If Texte_Font.txt is missing or unreadable, ReadAllLines throws, the font list stays
        ' empty, and the error is only logged.
        Try
            'me.titre de la page par me.texte de la page principal
            Me.Text = TextTrans_Frm.Text

            'Charge le contenue du fichier Texte_Font.txt dans la liste
            FontTxt_Cbx.Items.AddRange(System.IO.File.ReadAllLines(Application.StartupPath & "\Texte_Font.txt", System.Text.Encoding.Default))
            'Trie la liste par ordre alphabétique
            FontTxt_Cbx.Sorted = True

        Catch ex As Exception
            NotifERROR = "OptionNote_Frm_Load -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    Private Sub SizeTxt_Cbx_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SizeTxt_Cbx.SelectedIndexChanged
        'affecte la taille à Main_Frm.OPTchgSize
        Main_Frm.OPTchgSize = SizeTxt_Cbx.Text
    End Sub

    Private Sub FontTxt_Cbx_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles FontTxt_Cbx.SelectedIndexChanged
        'affecte la fonte à Main_Frm.OPTFontSelecto
        Main_Frm.OPTFontSelecto = FontTxt_Cbx.Text
    End Sub

    Private Sub SaveFont()
        Try
            ' Recupère ou crée les sous clés
            Dim cle As Microsoft.Win32.RegistryKey
            ' CreateSubKey opens the key if it exists and creates it otherwise, so the first run
            ' and later runs both work.
            cle = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\lorraLia\SpeekToTuto")

            ' Pour sauver une valeur
            cle.SetValue("varFontSelectoOPT", Main_Frm.OPTFontSelecto, Microsoft.Win32.RegistryValueKind.String)
            cle.SetValue("varchgSizeOPT", Main_Frm.OPTchgSize, Microsoft.Win32.RegistryValueKind.String)
            cle.SetValue("varForColorOPT", Main_Frm.OPTFontColorSelect, Microsoft.Win32.RegistryValueKind.String)
            cle.SetValue("varFondColorOPT", Main_Frm.OPTFondColorSelect, Microsoft.Win32.RegistryValueKind.String)
            cle.Close()

        Catch ex As Exception
            NotifERROR = "SaveFont() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    ''' <summary>
    ''' Saving on close writes whatever Main_Frm holds; fields the user did not change here keep
    ''' their earlier values.
    ''' </summary>
    Private Sub OptionNote_Frm_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        '--------Enregistre les valeurs dans la base de registre ---------
        SaveFont()
        '-------------------------------------------------------------------------
    End Sub

    Private Sub ColorTxt_Cbx_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ColorTxt_Cbx.SelectedIndexChanged
        ' The colour is stored as the selected index in text form, for example "2", or "-1" when
        ' nothing is selected.
        Main_Frm.OPTFontColorSelect = ColorTxt_Cbx.SelectedIndex.ToString
    End Sub

    Private Sub ColorFnd_Cbx_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ColorFnd_Cbx.SelectedIndexChanged
        Main_Frm.OPTFondColorSelect = ColorFnd_Cbx.SelectedIndex.ToString
    End Sub

    Private Sub AlertERROR()
        Try
            ' AppendText creates msgERROR.txt if it does not exist, so reports accumulate across
            ' runs.
            Dim messageERROR As IO.StreamWriter = IO.File.AppendText(Application.StartupPath & "\msgERROR.txt")
            messageERROR.Write("############################################################" & vbCrLf)
            messageERROR.Write(Date.Now & " - SpeekToTuto error message - OptionNote_Frm " & vbCrLf)
            messageERROR.Write("------------------------------------------------------------" & vbCrLf)
            messageERROR.Write(NotifERROR & vbCrLf)
            messageERROR.Write("############################################################" & vbCrLf)
            messageERROR.WriteLine()
            messageERROR.Close()
        Catch erreur As Exception
            ' If logging itself fails, the message is only kept in NotifERROR and is not shown
            ' anywhere.
            NotifERROR = "AlertERROR() -- " & erreur.Message
        End Try
    End Sub

End Class
