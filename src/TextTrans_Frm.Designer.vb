<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextTrans_Frm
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
        Me.components = New System.ComponentModel.Container
        Me.TextAffih_Txt = New System.Windows.Forms.TextBox
        Me.Tim0 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TextAffih_Txt
        '
        Me.TextAffih_Txt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextAffih_Txt.Location = New System.Drawing.Point(10, 10)
        Me.TextAffih_Txt.Margin = New System.Windows.Forms.Padding(0)
        Me.TextAffih_Txt.Name = "TextAffih_Txt"
        Me.TextAffih_Txt.Size = New System.Drawing.Size(760, 20)
        Me.TextAffih_Txt.TabIndex = 0
        Me.TextAffih_Txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tim0
        '
        Me.Tim0.Enabled = True
        '
        'TextTrans_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(780, 74)
        Me.Controls.Add(Me.TextAffih_Txt)
        Me.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "TextTrans_Frm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "TextTrans_Frm"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.DarkOrange
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextAffih_Txt As System.Windows.Forms.TextBox
    Friend WithEvents Tim0 As System.Windows.Forms.Timer
End Class
