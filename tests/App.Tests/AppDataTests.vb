Namespace Cheque
''' <summary>
''' What the App.exe test classes share: before each test, fresh copies of config.ls and
''' Data/Cheques.mdb beside App.exe, made from the build's pristine files in seed/; after it, its
''' windows closed; and the message boxes that show meanwhile answered.
''' </summary>
Public MustInherit Class AppDataTests
    Implements IDisposable

    Protected Shared ReadOnly Dir As String = Application.StartupPath
    Protected Shared ReadOnly Cfg As String = Path.Combine(Dir, "config.ls")
    Protected Shared ReadOnly Mdb As String = Path.Combine(Dir, "Data", "Cheques.mdb")

    Protected Sub New()
        Directory.CreateDirectory(Path.Combine(Dir, "Data"))
        File.Copy(Path.Combine(Dir, "seed", "config.ls"), Cfg, True)
        File.Copy(Path.Combine(Dir, "seed", "Cheques.mdb"), Mdb, True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    Shared Function Fld(o As Object, name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    ''' <summary>Clicks the button of that text anywhere in f.</summary>
    Shared Function Press(f As Control, text As String) As Boolean
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso c.Text = text Then CType(c, Button).PerformClick() : Return True
            If Press(c, text) Then Return True
        Next
        Return False
    End Function

    ''' <summary>Runs act; meanwhile each message box is answered Yes (else OK) and its text kept, and
    ''' while none shows every other window is handed to answer. Two timers, as a timer does not tick
    ''' again while its handler waits in a window that the handler opened.</summary>
    Shared Function Answering(act As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String), done As New HashSet(Of Form)
        Dim open = Function() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso Not TypeOf f Is billets).ToList()
        Using boxes As New Timer With {.Interval = 100}, others As New Timer With {.Interval = 100}
            AddHandler boxes.Tick, Sub()
                                       For Each box In open().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso done.Add(f))
                                           seen.Add(CStr(Fld(box, "msgbox_text")))
                                           If Not Press(box, "Yes") Then Press(box, "OK")
                                       Next
                                   End Sub
            AddHandler others.Tick, Sub()
                                        Dim forms = open()
                                        If answer IsNot Nothing AndAlso Not forms.Any(Function(f) f.GetType().Name = "MessageBoxForm") Then forms.ForEach(answer)
                                    End Sub
            boxes.Start()
            others.Start()
            act()
        End Using
        Return seen
    End Function
End Class
End Namespace
