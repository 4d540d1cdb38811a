Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test class is in this collection: at the end every window is closed, so none is left to
''' Mono's finalizer.
''' </summary>
<CollectionDefinition("ui")>
Public Class UiCollection
    Implements ICollectionFixture(Of UiCollection), IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(AddressOf CloseAll)
    End Sub
End Class

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, and drives them from the tests.
''' </summary>
Module Ui
    Public Const KeyPath As String = "Software\lorraLia\SpeekToTuto"
    Private marshal As Control

    Sub OnUi(ByVal action As Action)
        If marshal Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim uiThread As New Thread(Sub()
                                           marshal = New Control()
                                           marshal.CreateControl()
                                           ready.Set()
                                           Application.Run()
                                       End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
            ready.WaitOne()
        End If
        marshal.Invoke(action)
    End Sub

    Function OnUi(Of T)(ByVal getter As Func(Of T)) As T
        Dim result As T
        OnUi(Sub() result = getter())
        Return result
    End Function

    ''' <summary>The main window, through the program's default instance (one per thread: use it on the UI thread).</summary>
    ReadOnly Property Main As Main_Frm
        Get
            Return SpeekToTuto.My.MyProject.Forms.Main_Frm
        End Get
    End Property

    Function Dir(ByVal ParamArray names As String()) As String
        Return Path.Combine(Application.StartupPath, Path.Combine(names))
    End Function

    Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        ' The hidden default strip that carries the annotation title ticks too: without its main window, a
        ' tick would make a new one.
        SpeekToTuto.My.MyProject.Forms.TextTrans_Frm = Nothing
    End Sub

    ''' <summary>Closes every window (the main one saves on close), then shows the main window anew.</summary>
    Sub Start(Optional ByVal emptyRegistry As Boolean = False)
        OnUi(Sub()
                 CloseAll()
                 If emptyRegistry Then Registry.CurrentUser.DeleteSubKeyTree(KeyPath, False)
                 Main.Show()
             End Sub)
    End Sub

    ''' <summary>Calls a control's protected On... event raiser, as a real key or mouse event does (on the UI thread).</summary>
    Sub Raise(ByVal target As Control, ByVal name As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    Sub Press(ByVal keyData As Keys)
        OnUi(Sub() Raise(Main.TextSorti_Txt, "OnKeyDown", New KeyEventArgs(keyData)))
    End Sub

    ''' <summary>Runs the action on the UI thread, answers No to each modal box it opens; returns their texts.</summary>
    Function Boxes(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        OnUi(Sub()
                 Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
                 AddHandler closer.Tick, Sub()
                                             For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                                 seen.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                                 box.DialogResult = DialogResult.No
                                             Next
                                         End Sub
                 closer.Start()
                 action()
                 closer.Dispose()
             End Sub)
        Return seen
    End Function

    Function Opened(Of T As Form)() As List(Of T)
        Return OnUi(Function() Application.OpenForms.OfType(Of T)().ToList())
    End Function

    Function Saved(ByVal name As String) As Object
        Return Registry.GetValue("HKEY_CURRENT_USER\" & KeyPath, name, Nothing)
    End Function

    ''' <summary>The names in Texte_Font.txt, sorted as the font combos sort them.</summary>
    Function SortedFonts() As List(Of String)
        Dim names As New List(Of String)(File.ReadAllLines(Dir("Texte_Font.txt")))
        names.Sort(StringComparer.CurrentCulture)
        Return names
    End Function

    Function ErrorLog() As String
        Return If(File.Exists(Dir("msgERROR.txt")), File.ReadAllText(Dir("msgERROR.txt")), "")
    End Function

    ''' <summary>Lets the UI thread run its timers for a while.</summary>
    Sub Wait(ByVal ms As Integer)
        Thread.Sleep(ms)
        OnUi(Sub() Application.DoEvents())
    End Sub
End Module
