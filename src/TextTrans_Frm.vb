''' <summary>
''' A free-floating text strip sizes its text box from the main window's size menu on load, then
''' polls the main window on a timer to keep the text font, text colour and background colour in
''' step. Dragging with the left button moves the form, using the offset stored on mouse down; a
''' right-click opens OptionNote_Frm beside it, and double-clicking the text closes it. Each handler
''' that can fail writes a message into the shared NotifERROR field and then calls AlertERROR, which
''' appends that message to a log file, so the field must be set before the call.
''' </summary>
Public Class TextTrans_Frm

    'ERROR MESSAGE
    Private NotifERROR As String
    Private mouseOffset As Point
    Private FontActuelle As String ' police et taille appliquées au texte, pour ne créer la police qu'à un changement

    ''' <summary>
    ''' MouseDown is wired here rather than with Handles. Without it mouseOffset stays at (0,0), and
    ''' a drag would snap the form's top-left corner to the cursor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf TextTrans_Frm_MouseDown
    End Sub

    Private Sub TextTrans_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form is 20 pixels wider than the text box. For a menu text of "300", the form is
            ' 320 wide and the box 300. Non-numeric text throws, the error is logged, and the
            ' designer sizes stay.
            Me.Width = CDbl(Main_Frm.ValSizeOPT_Mnu.Text) + 20
            TextAffih_Txt.Width = Main_Frm.ValSizeOPT_Mnu.Text
        Catch ex As Exception
            NotifERROR = "TextTrans_Frm_Load -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    Private Sub TextTrans_Frm_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                OptionNote_Frm.Show()
                ' Places the options window flush against this form's right edge, with its top
                ' aligned to this form's top.
                OptionNote_Frm.Left = Me.Right
                OptionNote_Frm.Top = Me.Top
            End If
        Catch ex As Exception
            NotifERROR = "TextTrans_Frm_MouseClick -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    ''' <summary>
    ''' Stores the press point, negated, so the strip keeps the grab point under the cursor.
    ''' </summary>
    Private Sub TextTrans_Frm_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        mouseOffset = New Point(-e.X, -e.Y)
    End Sub

    Private Sub TextTrans_Frm_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        ' For example, a press at (10,5) stores (-10,-5), so a cursor at screen (500,300) moves
        ' the form to (490,295).
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim pt As Point = Control.MousePosition
            pt.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = pt
        End If
    End Sub

    ''' <summary>
    ''' Runs on every tick (default 100 ms, enabled from the start), so font and colour changes in
    ''' the main window show up without reopening the strip. A new font is made only when the
    ''' annotation font or size has changed.
    ''' </summary>
    Private Sub Tim0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim0.Tick
        ' On the first tick FontActuelle is Nothing, which never equals this key because the key
        ' always contains a space. The font is therefore built on the first tick.
        Dim FontVoulue As String = Main_Frm.OPTFontSelecto & " " & Main_Frm.OPTchgSize
        If FontActuelle <> FontVoulue Then
            TextAffih_Txt.Font = New Font(Main_Frm.OPTFontSelecto, CSng(Main_Frm.OPTchgSize))
            ' The key is saved only after the Font is built, so a build that throws is tried again
            ' on the next tick.
            FontActuelle = FontVoulue
        End If
        ' Colours are reassigned on every tick, with no change check.
        ActiveForeColor()
        ActiveFondColor()
    End Sub

    Private Sub TextAffih_Txt_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextAffih_Txt.DoubleClick
        Me.Close()
    End Sub

    Private Sub ActiveForeColor()
        Try
            ' Codes 0 to 7 map to fixed colours. Any other code matches no branch and leaves the
            ' current colour in place.
            If Main_Frm.OPTFontColorSelect = 0 Then
                TextAffih_Txt.ForeColor = Color.White
            End If
            If Main_Frm.OPTFontColorSelect = 1 Then
                TextAffih_Txt.ForeColor = Color.Black
            End If
            If Main_Frm.OPTFontColorSelect = 2 Then
                TextAffih_Txt.ForeColor = Color.LimeGreen
            End If
            If Main_Frm.OPTFontColorSelect = 3 Then
                TextAffih_Txt.ForeColor = Color.Red
            End If
            If Main_Frm.OPTFontColorSelect = 4 Then
                TextAffih_Txt.ForeColor = Color.Blue
            End If
            If Main_Frm.OPTFontColorSelect = 5 Then
                TextAffih_Txt.ForeColor = Color.Orange
            End If
            If Main_Frm.OPTFontColorSelect = 6 Then
                TextAffih_Txt.ForeColor = Color.Gray
            End If
            If Main_Frm.OPTFontColorSelect = 7 Then
                TextAffih_Txt.ForeColor = Color.Yellow
            End If
        Catch ex As Exception
            NotifERROR = "ActiveForeColor() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    Private Sub ActiveFondColor()
        Try
            ' Uses the same code-to-colour table as the text colour, so equal codes give the text
            ' and the background the same colour.
            If Main_Frm.OPTFondColorSelect = 0 Then
                TextAffih_Txt.BackColor = Color.White
            End If
            If Main_Frm.OPTFondColorSelect = 1 Then
                TextAffih_Txt.BackColor = Color.Black
            End If
            If Main_Frm.OPTFondColorSelect = 2 Then
                TextAffih_Txt.BackColor = Color.LimeGreen
            End If
            If Main_Frm.OPTFondColorSelect = 3 Then
                TextAffih_Txt.BackColor = Color.Red
            End If
            If Main_Frm.OPTFondColorSelect = 4 Then
                TextAffih_Txt.BackColor = Color.Blue
            End If
            If Main_Frm.OPTFondColorSelect = 5 Then
                TextAffih_Txt.BackColor = Color.Orange
            End If
            If Main_Frm.OPTFondColorSelect = 6 Then
                TextAffih_Txt.BackColor = Color.Gray
            End If
            If Main_Frm.OPTFondColorSelect = 7 Then
                TextAffih_Txt.BackColor = Color.Yellow
            End If
        Catch ex As Exception
            NotifERROR = "ActiveFondColor() -- " & ex.Message
            AlertERROR()
        End Try
    End Sub

    ''' <summary>
    ''' Appends a framed, timestamped block holding NotifERROR to msgERROR.txt in the startup
    ''' folder. File.AppendText creates the file if it does not exist.
    ''' </summary>
    Private Sub AlertERROR()
        Try
            Dim txts As IO.StreamWriter
            txts = IO.File.AppendText(Application.StartupPath & "\msgERROR.txt")
            txts.Write("############################################################" & vbCrLf)
            txts.Write(Date.Now & " - SpeekToTuto error message - TextTrans_Frm " & vbCrLf)
            txts.Write("------------------------------------------------------------" & vbCrLf)
            txts.Write(NotifERROR & vbCrLf)
            txts.Write("############################################################" & vbCrLf)
            txts.WriteLine()
            txts.Close()
        Catch ex As Exception
            ' A logging failure only overwrites NotifERROR. Nothing is shown to the user, and the
            ' exception is not rethrown.
            NotifERROR = "AlertERROR() -- " & ex.Message
        End Try
    End Sub
End Class
