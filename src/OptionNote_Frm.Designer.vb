<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionNote_Frm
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
        Me.ColorTxt_Cbx = New System.Windows.Forms.ComboBox
        Me.ColorFnd_Cbx = New System.Windows.Forms.ComboBox
        Me.SizeTxt_Cbx = New System.Windows.Forms.ComboBox
        Me.FontTxt_Cbx = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'ColorTxt_Cbx
        '
        Me.ColorTxt_Cbx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorTxt_Cbx.FormattingEnabled = True
        Me.ColorTxt_Cbx.Items.AddRange(New Object() {"Blanc", "Noir", "Vert", "Rouge", "Bleu", "Orange", "Gris", "Jaune"})
        Me.ColorTxt_Cbx.Location = New System.Drawing.Point(12, 12)
        Me.ColorTxt_Cbx.Name = "ColorTxt_Cbx"
        Me.ColorTxt_Cbx.Size = New System.Drawing.Size(121, 21)
        Me.ColorTxt_Cbx.TabIndex = 0
        Me.ColorTxt_Cbx.Text = "Couleur du texte"
        '
        'ColorFnd_Cbx
        '
        Me.ColorFnd_Cbx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorFnd_Cbx.FormattingEnabled = True
        Me.ColorFnd_Cbx.Items.AddRange(New Object() {"Blanc", "Noir", "Vert", "Rouge", "Bleu", "Orange", "Gris", "Jaune"})
        Me.ColorFnd_Cbx.Location = New System.Drawing.Point(12, 39)
        Me.ColorFnd_Cbx.Name = "ColorFnd_Cbx"
        Me.ColorFnd_Cbx.Size = New System.Drawing.Size(121, 21)
        Me.ColorFnd_Cbx.TabIndex = 1
        Me.ColorFnd_Cbx.Text = "Couleur de fond"
        '
        'SizeTxt_Cbx
        '
        Me.SizeTxt_Cbx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SizeTxt_Cbx.FormattingEnabled = True
        Me.SizeTxt_Cbx.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.SizeTxt_Cbx.Location = New System.Drawing.Point(12, 66)
        Me.SizeTxt_Cbx.Name = "SizeTxt_Cbx"
        Me.SizeTxt_Cbx.Size = New System.Drawing.Size(121, 21)
        Me.SizeTxt_Cbx.TabIndex = 2
        Me.SizeTxt_Cbx.Text = "Taille du tetxte"
        '
        'FontTxt_Cbx
        '
        Me.FontTxt_Cbx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontTxt_Cbx.FormattingEnabled = True
        Me.FontTxt_Cbx.Location = New System.Drawing.Point(12, 93)
        Me.FontTxt_Cbx.Name = "FontTxt_Cbx"
        Me.FontTxt_Cbx.Size = New System.Drawing.Size(121, 21)
        Me.FontTxt_Cbx.TabIndex = 3
        Me.FontTxt_Cbx.Text = "Police d'écriture"
        '
        'OptionNote_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(144, 126)
        Me.Controls.Add(Me.FontTxt_Cbx)
        Me.Controls.Add(Me.SizeTxt_Cbx)
        Me.Controls.Add(Me.ColorFnd_Cbx)
        Me.Controls.Add(Me.ColorTxt_Cbx)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "OptionNote_Frm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColorTxt_Cbx As System.Windows.Forms.ComboBox
    Friend WithEvents ColorFnd_Cbx As System.Windows.Forms.ComboBox
    Friend WithEvents SizeTxt_Cbx As System.Windows.Forms.ComboBox
    Friend WithEvents FontTxt_Cbx As System.Windows.Forms.ComboBox
End Class
