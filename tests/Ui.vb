Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs every test's form work on one UI thread, against an install folder of its own in a temp
''' folder (the program's paths pointed there), and answers the windows the program opens.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly thread As Thread = StartThread()
    Private ReadOnly pending As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly seen As New List(Of Form)
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Repo As String = FindRepo()
    Public Root As String

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private Function FindRepo() As String
        Dim d = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(d, "stubs"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Return d
    End Function

    ''' <summary>Runs the action on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Dim answerer As New System.Windows.Forms.Timer With {.Interval = 100}
                         AddHandler answerer.Tick, AddressOf Answer
                         answerer.Start()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         answerer.Dispose()
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Runs the action once on the first window with this title that opens.</summary>
    Public Sub WhenOpen(ByVal title As String, ByVal action As Action(Of Form))
        pending.Add(New KeyValuePair(Of String, Action(Of Form))(title, action))
    End Sub

    ''' <summary>
    ''' Closes each message box, keeping its text, and answers the awaited windows; a window is
    ''' handled once it has stayed open from one tick to the next, so its dialog loop runs.
    ''' </summary>
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        Dim open = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList
        For Each f In open.Where(Function(o) seen.Contains(o))
            Dim awaited = pending.FirstOrDefault(Function(p) p.Key = f.Text)
            If awaited.Value IsNot Nothing Then
                pending.Remove(awaited)
                f.BeginInvoke(awaited.Value, f)
            ElseIf f.GetType.Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)).Trim)
                f.Close()
            End If
        Next
        seen.Clear()
        seen.AddRange(open)
    End Sub

    ''' <summary>Leaves a field as the user does, raising its LostFocus.</summary>
    Public Sub Leave(ByVal c As Control)
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Types a path into an open file dialog and presses its Save button.</summary>
    Public Sub Choose(ByVal dialog As FileDialog, ByVal file As String)
        Dim field = Function(n As String) GetType(FileDialog).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
        CType(field("fileNameComboBox"), ComboBox).Text = file
        GetType(FileDialog).GetMethod("OnClickOpenSaveButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A new install folder: tools with wguide.cfg and the solver stand-in, empty work\Input and
    ''' work\Output, and the given input files of tests/data; Parameters points at it.
    ''' </summary>
    Public Sub Install(ByVal ParamArray inputs() As String)
        Root = Path.Combine(Path.GetTempPath, "wg3test-" & Guid.NewGuid.ToString("N"))
        Dim tools = Path.Combine(Root, "tools")
        Directory.CreateDirectory(tools)
        Directory.CreateDirectory(Path.Combine(Root, "work", "Input"))
        Directory.CreateDirectory(Path.Combine(Root, "work", "Output"))
        File.Copy(Path.Combine(Repo, "src", "waveguide_3", "tools", "wguide.cfg"), Path.Combine(tools, "wguide.cfg"))
        For Each f In Directory.GetFiles(Path.Combine(Repo, "stubs", "solver", "bin", "Release", "net48"))
            File.Copy(f, Path.Combine(tools, Path.GetFileName(f)))
        Next
        File.Copy(Path.Combine(Repo, "stubs", "wguide13.exe"), Path.Combine(tools, "wguide13.exe"))
        Process.Start("chmod", "+x " & Path.Combine(tools, "wguide13.exe")).WaitForExit()
        Parameters.CurrentDir = Root
        Parameters.cfgpath = Path.Combine(tools, "wguide.cfg")
        Parameters.errpath = Path.Combine(tools, "wguide.err")
        Parameters.InputFolderPath = Path.Combine(Root, "work", "Input") & "/"
        Parameters.OutputFolderPath = Path.Combine(Root, "work", "Output") & "/"
        Parameters.m98engine = Path.Combine(tools, "wguide13.exe")
        For Each name In inputs
            File.Copy(Path.Combine(Repo, "tests", "data", name), Parameters.InputFolderPath & name)
        Next
        Parameters.OverlapCheck = False
        Parameters.StartOVLP = False
        Parameters.OLfiles = False
        Parameters.IPgenerated = False
        Parameters.GAMcheck = True
        Messages.Clear()
        pending.Clear()
    End Sub

    ''' <summary>The main window as the program shows it: a new default instance.</summary>
    Public Function Main() As MainUI
        Dim forms = Global.Waveguide_3.My.MyProject.Forms
        forms.MainUI = Nothing
        forms.Over = Nothing
        forms.Progress = Nothing
        forms.MainUI.Show()
        Return forms.MainUI
    End Function
End Module
