<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Frm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_Frm))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Menu_Mnu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.VerifUpdate_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.Exit_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SizeScreen_Mnu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TopForm_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SizeForm320x240_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SizeForm600x480_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SizeForm750x400_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SizeForm900x500_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SizeForm1024x768_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.EcranPlein_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.FormaText_Mnu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CouleurTexte_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorTxtBlanc_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorTxtNoir_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorTxtVert_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorTxtRouge_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorTxtBleu_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorTxtOrange_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorTxtGris_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorTxtJaune_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.CouleurFond_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorFndBlanc_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorFndNoir_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorFndVert_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorFndRouge_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorFndBleu_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorFndOrange_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorFndGris_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorFndJaune_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.SizeTxtCombo_Mnu = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.FontSelectCombo_Mnu = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Options_Mnu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ActivEnterKey_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddFontTxt_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ModifMessPredef_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenLOGO_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ActiverScrol_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddNote_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.ValSizeOPT_Mnu = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ErazeText_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.About_Mnu = New System.Windows.Forms.ToolStripLabel()
        Me.TextSorti_Txt = New System.Windows.Forms.TextBox()
        Me.valColorFNDTXT = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 287)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(589, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Mnu, Me.ToolStripSeparator3, Me.SizeScreen_Mnu, Me.FormaText_Mnu, Me.Options_Mnu, Me.OpenLOGO_Mnu, Me.ToolStripSeparator11, Me.ActiverScrol_Mnu, Me.ToolStripSeparator18, Me.AddNote_Mnu, Me.ValSizeOPT_Mnu, Me.ToolStripSeparator19, Me.ErazeText_Mnu, Me.ToolStripSeparator20, Me.About_Mnu})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(589, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Menu_Mnu
        '
        Me.Menu_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Menu_Mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.VerifUpdate_Mnu, Me.ToolStripSeparator17, Me.Exit_Mnu, Me.ToolStripSeparator2})
        Me.Menu_Mnu.Image = CType(resources.GetObject("Menu_Mnu.Image"), System.Drawing.Image)
        Me.Menu_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Mnu.Name = "Menu_Mnu"
        Me.Menu_Mnu.Size = New System.Drawing.Size(29, 22)
        Me.Menu_Mnu.Text = "Menu"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'VerifUpdate_Mnu
        '
        Me.VerifUpdate_Mnu.Name = "VerifUpdate_Mnu"
        Me.VerifUpdate_Mnu.Size = New System.Drawing.Size(172, 22)
        Me.VerifUpdate_Mnu.Text = "Vérifier mise à jour"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(169, 6)
        '
        'Exit_Mnu
        '
        Me.Exit_Mnu.Name = "Exit_Mnu"
        Me.Exit_Mnu.Size = New System.Drawing.Size(172, 22)
        Me.Exit_Mnu.Text = "Exit"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'SizeScreen_Mnu
        '
        Me.SizeScreen_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SizeScreen_Mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5, Me.TopForm_Mnu, Me.ToolStripSeparator4, Me.SizeForm320x240_Mnu, Me.SizeForm600x480_Mnu, Me.SizeForm750x400_Mnu, Me.SizeForm900x500_Mnu, Me.SizeForm1024x768_Mnu, Me.ToolStripSeparator8, Me.EcranPlein_Mnu, Me.ToolStripSeparator13})
        Me.SizeScreen_Mnu.Image = CType(resources.GetObject("SizeScreen_Mnu.Image"), System.Drawing.Image)
        Me.SizeScreen_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SizeScreen_Mnu.Name = "SizeScreen_Mnu"
        Me.SizeScreen_Mnu.Size = New System.Drawing.Size(29, 22)
        Me.SizeScreen_Mnu.Text = "Options fenétre"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(155, 6)
        '
        'TopForm_Mnu
        '
        Me.TopForm_Mnu.Name = "TopForm_Mnu"
        Me.TopForm_Mnu.Size = New System.Drawing.Size(158, 22)
        Me.TopForm_Mnu.Text = "Top"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(155, 6)
        '
        'SizeForm320x240_Mnu
        '
        Me.SizeForm320x240_Mnu.Name = "SizeForm320x240_Mnu"
        Me.SizeForm320x240_Mnu.Size = New System.Drawing.Size(158, 22)
        Me.SizeForm320x240_Mnu.Text = "320 x 240"
        '
        'SizeForm600x480_Mnu
        '
        Me.SizeForm600x480_Mnu.Name = "SizeForm600x480_Mnu"
        Me.SizeForm600x480_Mnu.Size = New System.Drawing.Size(158, 22)
        Me.SizeForm600x480_Mnu.Text = "600 x 480"
        '
        'SizeForm750x400_Mnu
        '
        Me.SizeForm750x400_Mnu.Name = "SizeForm750x400_Mnu"
        Me.SizeForm750x400_Mnu.Size = New System.Drawing.Size(158, 22)
        Me.SizeForm750x400_Mnu.Text = "750 x 400 défaut"
        '
        'SizeForm900x500_Mnu
        '
        Me.SizeForm900x500_Mnu.Name = "SizeForm900x500_Mnu"
        Me.SizeForm900x500_Mnu.Size = New System.Drawing.Size(158, 22)
        Me.SizeForm900x500_Mnu.Text = "900 x 500"
        '
        'SizeForm1024x768_Mnu
        '
        Me.SizeForm1024x768_Mnu.Name = "SizeForm1024x768_Mnu"
        Me.SizeForm1024x768_Mnu.Size = New System.Drawing.Size(158, 22)
        Me.SizeForm1024x768_Mnu.Text = "1024 x 768"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(155, 6)
        '
        'EcranPlein_Mnu
        '
        Me.EcranPlein_Mnu.Name = "EcranPlein_Mnu"
        Me.EcranPlein_Mnu.Size = New System.Drawing.Size(158, 22)
        Me.EcranPlein_Mnu.Text = "Plein écran"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(155, 6)
        '
        'FormaText_Mnu
        '
        Me.FormaText_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FormaText_Mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator6, Me.CouleurTexte_Mnu, Me.ToolStripSeparator7, Me.CouleurFond_Mnu, Me.ToolStripSeparator9, Me.SizeTxtCombo_Mnu, Me.ToolStripSeparator10, Me.FontSelectCombo_Mnu, Me.ToolStripSeparator12})
        Me.FormaText_Mnu.Image = CType(resources.GetObject("FormaText_Mnu.Image"), System.Drawing.Image)
        Me.FormaText_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FormaText_Mnu.Name = "FormaText_Mnu"
        Me.FormaText_Mnu.Size = New System.Drawing.Size(29, 22)
        Me.FormaText_Mnu.Text = "Options texte"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(178, 6)
        '
        'CouleurTexte_Mnu
        '
        Me.CouleurTexte_Mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColorTxtBlanc_Mnu, Me.ColorTxtNoir_Mnu, Me.ColorTxtVert_Mnu, Me.ColorTxtRouge_Mnu, Me.ColorTxtBleu_Mnu, Me.ColorTxtOrange_Mnu, Me.ColorTxtGris_Mnu, Me.ColorTxtJaune_Mnu})
        Me.CouleurTexte_Mnu.Name = "CouleurTexte_Mnu"
        Me.CouleurTexte_Mnu.Size = New System.Drawing.Size(181, 22)
        Me.CouleurTexte_Mnu.Text = "Couleur du texte"
        '
        'ColorTxtBlanc_Mnu
        '
        Me.ColorTxtBlanc_Mnu.Name = "ColorTxtBlanc_Mnu"
        Me.ColorTxtBlanc_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorTxtBlanc_Mnu.Text = "Blanc"
        '
        'ColorTxtNoir_Mnu
        '
        Me.ColorTxtNoir_Mnu.Name = "ColorTxtNoir_Mnu"
        Me.ColorTxtNoir_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorTxtNoir_Mnu.Text = "Noir"
        '
        'ColorTxtVert_Mnu
        '
        Me.ColorTxtVert_Mnu.Name = "ColorTxtVert_Mnu"
        Me.ColorTxtVert_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorTxtVert_Mnu.Text = "Vert"
        '
        'ColorTxtRouge_Mnu
        '
        Me.ColorTxtRouge_Mnu.Name = "ColorTxtRouge_Mnu"
        Me.ColorTxtRouge_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorTxtRouge_Mnu.Text = "Rouge"
        '
        'ColorTxtBleu_Mnu
        '
        Me.ColorTxtBleu_Mnu.Name = "ColorTxtBleu_Mnu"
        Me.ColorTxtBleu_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorTxtBleu_Mnu.Text = "Bleu"
        '
        'ColorTxtOrange_Mnu
        '
        Me.ColorTxtOrange_Mnu.Name = "ColorTxtOrange_Mnu"
        Me.ColorTxtOrange_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorTxtOrange_Mnu.Text = "Orange"
        '
        'ColorTxtGris_Mnu
        '
        Me.ColorTxtGris_Mnu.Name = "ColorTxtGris_Mnu"
        Me.ColorTxtGris_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorTxtGris_Mnu.Text = "Gris"
        '
        'ColorTxtJaune_Mnu
        '
        Me.ColorTxtJaune_Mnu.Name = "ColorTxtJaune_Mnu"
        Me.ColorTxtJaune_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorTxtJaune_Mnu.Text = "Jaune"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(178, 6)
        '
        'CouleurFond_Mnu
        '
        Me.CouleurFond_Mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColorFndBlanc_Mnu, Me.ColorFndNoir_Mnu, Me.ColorFndVert_Mnu, Me.ColorFndRouge_Mnu, Me.ColorFndBleu_Mnu, Me.ColorFndOrange_Mnu, Me.ColorFndGris_Mnu, Me.ColorFndJaune_Mnu})
        Me.CouleurFond_Mnu.Name = "CouleurFond_Mnu"
        Me.CouleurFond_Mnu.Size = New System.Drawing.Size(181, 22)
        Me.CouleurFond_Mnu.Text = "Couleur de fond"
        '
        'ColorFndBlanc_Mnu
        '
        Me.ColorFndBlanc_Mnu.Name = "ColorFndBlanc_Mnu"
        Me.ColorFndBlanc_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorFndBlanc_Mnu.Text = "Blanc"
        '
        'ColorFndNoir_Mnu
        '
        Me.ColorFndNoir_Mnu.Name = "ColorFndNoir_Mnu"
        Me.ColorFndNoir_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorFndNoir_Mnu.Text = "Noir"
        '
        'ColorFndVert_Mnu
        '
        Me.ColorFndVert_Mnu.Name = "ColorFndVert_Mnu"
        Me.ColorFndVert_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorFndVert_Mnu.Text = "Vert"
        '
        'ColorFndRouge_Mnu
        '
        Me.ColorFndRouge_Mnu.Name = "ColorFndRouge_Mnu"
        Me.ColorFndRouge_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorFndRouge_Mnu.Text = "Rouge"
        '
        'ColorFndBleu_Mnu
        '
        Me.ColorFndBleu_Mnu.Name = "ColorFndBleu_Mnu"
        Me.ColorFndBleu_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorFndBleu_Mnu.Text = "Bleu"
        '
        'ColorFndOrange_Mnu
        '
        Me.ColorFndOrange_Mnu.Name = "ColorFndOrange_Mnu"
        Me.ColorFndOrange_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorFndOrange_Mnu.Text = "Orange"
        '
        'ColorFndGris_Mnu
        '
        Me.ColorFndGris_Mnu.Name = "ColorFndGris_Mnu"
        Me.ColorFndGris_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorFndGris_Mnu.Text = "Gris"
        '
        'ColorFndJaune_Mnu
        '
        Me.ColorFndJaune_Mnu.Name = "ColorFndJaune_Mnu"
        Me.ColorFndJaune_Mnu.Size = New System.Drawing.Size(113, 22)
        Me.ColorFndJaune_Mnu.Text = "Jaune"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(178, 6)
        '
        'SizeTxtCombo_Mnu
        '
        Me.SizeTxtCombo_Mnu.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55"})
        Me.SizeTxtCombo_Mnu.Name = "SizeTxtCombo_Mnu"
        Me.SizeTxtCombo_Mnu.Size = New System.Drawing.Size(121, 23)
        Me.SizeTxtCombo_Mnu.Text = "Taille du texte "
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(178, 6)
        '
        'FontSelectCombo_Mnu
        '
        Me.FontSelectCombo_Mnu.Name = "FontSelectCombo_Mnu"
        Me.FontSelectCombo_Mnu.Size = New System.Drawing.Size(121, 23)
        Me.FontSelectCombo_Mnu.Text = "Police d'écriture"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(178, 6)
        '
        'Options_Mnu
        '
        Me.Options_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Options_Mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator14, Me.ActivEnterKey_Mnu, Me.ToolStripSeparator15, Me.AddFontTxt_Mnu, Me.ToolStripSeparator16, Me.ModifMessPredef_Mnu, Me.ToolStripSeparator21})
        Me.Options_Mnu.Image = CType(resources.GetObject("Options_Mnu.Image"), System.Drawing.Image)
        Me.Options_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Options_Mnu.Name = "Options_Mnu"
        Me.Options_Mnu.Size = New System.Drawing.Size(29, 22)
        Me.Options_Mnu.Text = "Options"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(247, 6)
        '
        'ActivEnterKey_Mnu
        '
        Me.ActivEnterKey_Mnu.Name = "ActivEnterKey_Mnu"
        Me.ActivEnterKey_Mnu.Size = New System.Drawing.Size(250, 22)
        Me.ActivEnterKey_Mnu.Text = "Active touche Entrée pour effacer"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(247, 6)
        '
        'AddFontTxt_Mnu
        '
        Me.AddFontTxt_Mnu.Name = "AddFontTxt_Mnu"
        Me.AddFontTxt_Mnu.Size = New System.Drawing.Size(250, 22)
        Me.AddFontTxt_Mnu.Text = "Ajouter police d'écriture"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(247, 6)
        '
        'ModifMessPredef_Mnu
        '
        Me.ModifMessPredef_Mnu.Name = "ModifMessPredef_Mnu"
        Me.ModifMessPredef_Mnu.Size = New System.Drawing.Size(250, 22)
        Me.ModifMessPredef_Mnu.Text = "Modifier message prédéfinis"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(247, 6)
        '
        'OpenLOGO_Mnu
        '
        Me.OpenLOGO_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenLOGO_Mnu.Image = CType(resources.GetObject("OpenLOGO_Mnu.Image"), System.Drawing.Image)
        Me.OpenLOGO_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenLOGO_Mnu.Name = "OpenLOGO_Mnu"
        Me.OpenLOGO_Mnu.Size = New System.Drawing.Size(23, 22)
        Me.OpenLOGO_Mnu.ToolTipText = "Afficher votre logo"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ActiverScrol_Mnu
        '
        Me.ActiverScrol_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ActiverScrol_Mnu.Image = CType(resources.GetObject("ActiverScrol_Mnu.Image"), System.Drawing.Image)
        Me.ActiverScrol_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ActiverScrol_Mnu.Name = "ActiverScrol_Mnu"
        Me.ActiverScrol_Mnu.Size = New System.Drawing.Size(23, 22)
        Me.ActiverScrol_Mnu.ToolTipText = "Activer Scrollbar"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'AddNote_Mnu
        '
        Me.AddNote_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddNote_Mnu.Image = CType(resources.GetObject("AddNote_Mnu.Image"), System.Drawing.Image)
        Me.AddNote_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddNote_Mnu.Name = "AddNote_Mnu"
        Me.AddNote_Mnu.Size = New System.Drawing.Size(23, 22)
        Me.AddNote_Mnu.ToolTipText = "Ajouter annotation"
        '
        'ValSizeOPT_Mnu
        '
        Me.ValSizeOPT_Mnu.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ValSizeOPT_Mnu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValSizeOPT_Mnu.Name = "ValSizeOPT_Mnu"
        Me.ValSizeOPT_Mnu.Size = New System.Drawing.Size(30, 25)
        Me.ValSizeOPT_Mnu.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'ErazeText_Mnu
        '
        Me.ErazeText_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ErazeText_Mnu.Image = CType(resources.GetObject("ErazeText_Mnu.Image"), System.Drawing.Image)
        Me.ErazeText_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ErazeText_Mnu.Name = "ErazeText_Mnu"
        Me.ErazeText_Mnu.Size = New System.Drawing.Size(23, 22)
        Me.ErazeText_Mnu.Text = "Effacer"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'About_Mnu
        '
        Me.About_Mnu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.About_Mnu.Name = "About_Mnu"
        Me.About_Mnu.Size = New System.Drawing.Size(14, 22)
        Me.About_Mnu.Text = "?"
        '
        'TextSorti_Txt
        '
        Me.TextSorti_Txt.AllowDrop = True
        Me.TextSorti_Txt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextSorti_Txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextSorti_Txt.Location = New System.Drawing.Point(10, 35)
        Me.TextSorti_Txt.Multiline = True
        Me.TextSorti_Txt.Name = "TextSorti_Txt"
        Me.TextSorti_Txt.Size = New System.Drawing.Size(10, 20)
        Me.TextSorti_Txt.TabIndex = 4
        '
        'valColorFNDTXT
        '
        Me.valColorFNDTXT.Location = New System.Drawing.Point(0, 264)
        Me.valColorFNDTXT.Name = "valColorFNDTXT"
        Me.valColorFNDTXT.Size = New System.Drawing.Size(10, 20)
        Me.valColorFNDTXT.TabIndex = 5
        Me.valColorFNDTXT.Text = "0"
        Me.valColorFNDTXT.Visible = False
        '
        'Main_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(589, 309)
        Me.Controls.Add(Me.valColorFNDTXT)
        Me.Controls.Add(Me.TextSorti_Txt)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Main_Frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "::::::::SpeekToTuto::::::::"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Menu_Mnu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Exit_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SizeScreen_Mnu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SizeForm320x240_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SizeForm600x480_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SizeForm750x400_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SizeForm900x500_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SizeForm1024x768_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TopForm_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FormaText_Mnu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CouleurTexte_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorTxtBlanc_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorTxtNoir_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorTxtVert_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorTxtRouge_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorTxtBleu_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorTxtOrange_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorTxtGris_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CouleurFond_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorFndBlanc_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorFndNoir_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorFndVert_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorFndRouge_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorFndBleu_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorFndOrange_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorFndGris_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SizeTxtCombo_Mnu As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ErazeText_Mnu As System.Windows.Forms.ToolStripButton
    Friend WithEvents FontSelectCombo_Mnu As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Options_Mnu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ActivEnterKey_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EcranPlein_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorTxtJaune_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorFndJaune_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFontTxt_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VerifUpdate_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextSorti_Txt As System.Windows.Forms.TextBox
    Friend WithEvents ActiverScrol_Mnu As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddNote_Mnu As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ValSizeOPT_Mnu As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents About_Mnu As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ModifMessPredef_Mnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenLOGO_Mnu As System.Windows.Forms.ToolStripButton
    Friend WithEvents valColorFNDTXT As System.Windows.Forms.TextBox
End Class
