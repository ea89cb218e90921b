<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test in a new working folder holding copies of the built data/ and pic/, with the
''' program's own My.Forms default instances.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        For Each name In {"data", "pic"}
            Directory.CreateDirectory(Path.Combine(folder, name))
            For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name))
                File.Copy(f, Path.Combine(folder, name, Path.GetFileName(f)))
            Next
        Next
        Environment.CurrentDirectory = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.Form1 = Nothing
        Forms.Dialog1 = Nothing
        Forms.Dialog2 = Nothing
        Forms.optionss = Nothing
        Forms.ranking = Nothing
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Directory.Delete(folder, True)
    End Sub

    Protected Shared Function Lines(ByVal name As String) As String()
        Return File.ReadAllLines(Path.Combine("data", name))
    End Function

    ''' <summary>The three date lines of kazu.txt, encoded as Form1_Load writes them.</summary>
    Protected Shared Function Encoded(ByVal d As Date) As String()
        Return {CStr(d.Year * 12 + 100), CStr(d.Month * 1234 + 100), CStr(d.Day * 4321 + 100)}
    End Function

    Protected Shared Sub StartGame()
        Forms.Form1.Show()
        Forms.Form1.Bstart.PerformClick()
    End Sub

    ''' <summary>Raises Timer1's Tick, as the running timer does.</summary>
    Protected Shared Sub Tick(Optional ByVal times As Integer = 1)
        For n = 1 To times
            GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.Form1.Timer1, {EventArgs.Empty})
        Next
    End Sub

    ''' <summary>Raises Form1's KeyDown, as an arrow key does.</summary>
    Protected Shared Sub Press(ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.Form1, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Form1's private game state.</summary>
    Protected Shared Function Field(ByVal name As String) As Object
        Return GetType(kunekune.Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Forms.Form1)
    End Function

    Protected Shared Sub SetField(ByVal name As String, ByVal value As Object)
        GetType(kunekune.Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Forms.Form1, value)
    End Sub
End Class
