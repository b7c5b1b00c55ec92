''' <summary>Layer, Index Profile, Evaluate and Brief Summary, run from the main window.</summary>
Public Class SolverJobTests

    Private Shared Function Names(ByVal box As ListBox) As String()
        Return box.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray
    End Function

    ''' <summary>Writes a variant of tests/data/slab.wgi into the input folder.</summary>
    Private Shared Sub WriteVariant(ByVal name As String, ByVal find As String, ByVal replacement As String)
        Dim text = File.ReadAllText(Path.Combine(Ui.Repo, "tests", "data", "slab.wgi"))
        Assert.Contains(find, text)
        File.WriteAllText(Parameters.InputFolderPath & name, text.Replace(find, replacement))
    End Sub

    ''' <summary>Aborts a run that is still going after 30 s, so a blocked solver fails the test.</summary>
    Private Shared Sub AbortAStuckRun()
        Ui.WhenOpen("Progress", Sub(f)
                                    ' This is a Windows Forms timer, so Tick runs on the UI thread
                                    ' inside Ui.Run. With Interval 30000 it first fires 30 s after
                                    ' the form opens.
                                    Dim t As New Timer With {.Interval = 30000, .Enabled = True}
                                    AddHandler t.Tick, Sub()
                                                           ' Disposing the timer at its first tick makes the
                                                           ' abort fire at most once.
                                                           t.Dispose()
                                                           ' A run that ended in time has hidden the form, and
                                                           ' then nothing is clicked.
                                                           If f.Visible Then CType(f, Progress).abort.PerformClick()
                                                       End Sub
                                End Sub)
    End Sub

    <Fact>
    Public Sub LayerAndIndexProfileListTheirOutputsAndLogTheRun()
        Ui.Install("slab.wgi")
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.layer.PerformClick()
                   Assert.Equal({"slab.ly"}, Names(w.OptBox))
                   Assert.StartsWith("LAYER of slab.wgi was executed at", w.LogBox.Items(0).ToString)
                   ' The first three log lines are written by the program; every line after them
                   ' must be a line of the solver's error file, in the same order.
                   Assert.Equal(File.ReadAllLines(Parameters.errpath), Names(w.LogBox).Skip(3))
                   w.IndexProf.PerformClick()
                   Assert.Contains("slab.ip", Names(w.OptBox))
                   Assert.StartsWith("PROFILE of slab.wgi", w.LogBox.Items(0).ToString)
                   ' Running the index profile sets this flag.
                   Assert.True(Parameters.IPgenerated)
                   w.Close()
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub AnInputWithABadValueShowsTheErrorMessage()
        Ui.Install()
        ' "3,6x" is not a number with the invariant culture, so reading the input fails on NREAL.
        WriteVariant("bad.wgi", "NREAL=3.6", "NREAL=3,6x")
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem.PerformClick()
                   ' A failed run lists no outputs.
                   Assert.Empty(w.OptBox.Items)
                   Assert.Contains(Names(w.LogBox), Function(l) l.Contains("ERROR"))
                   w.Close()
               End Sub)
        Assert.Equal({"Errors exist in the input file. See LOG for more details..."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub EvaluateListsTheOutputsAndBriefSummaryShowsEachModeOnce()
        Ui.Install("slab.wgi")
        Dim summary As Data.DataTable = Nothing
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.eval.PerformClick()
                   Assert.Equal({"slab.db", "slab.nf", "slab.ot", "slab.ovin"}, Names(w.OptBox).OrderBy(Function(n) n))
                   Assert.StartsWith("EVAL of slab.wgi", w.LogBox.Items(0).ToString)
                   ' GetNum opens SummaryOfDB without blocking, so the form is found among the
                   ' open forms.
                   w.GetNum.PerformClick()
                   Dim form = Application.OpenForms.OfType(Of SummaryOfDB).Single
                   summary = CType(form.DataGridView1.DataSource, Data.DataTable)
                   form.Close()
                   w.Close()
               End Sub)
        Assert.Empty(Ui.Messages)
        Assert.Equal({"WZR", "QZR", "GAMMA", "Line of First Occurence in .db file"},
                     summary.Columns.Cast(Of Data.DataColumn).Select(Function(c) c.ColumnName))
        ' A 1 um core of 3.6 in 3.4 at 0.82 um guides three TE modes; the sweep finds each.
        Assert.Equal(3, summary.Rows.Count)
        ' Each row has a different WZR, which shows each mode is summarised once even though the
        ' sweep finds it at several points.
        Assert.Equal(3, summary.Rows.Cast(Of Data.DataRow).Select(Function(r) r(0)).Distinct.Count)
    End Sub

    <Fact>
    Public Sub EvaluateWarnsOfPointsWithoutAModeAndAsksForGamma()
        Ui.Install()
        ' NREAL=3.3 puts the core below the 3.4 cladding, so no mode is guided. The a_ and b_
        ' prefixes fix the list order, so eval runs a_noguide (selected first) and index 1 picks
        ' b_nogamma.
        WriteVariant("a_noguide.wgi", "NREAL=3.6", "NREAL=3.3")
        WriteVariant("b_nogamma.wgi", "GAMMAO=1", "GAMMAO=0")
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.eval.PerformClick()
                   w.IptBox.SelectedIndex = 1
                   w.EvaluateInputFileToolStripMenuItem.PerformClick()
                   ' With GAMMAO=0 the check is not set, and the message asks for GAMMAO=1.
                   Assert.False(Parameters.GAMcheck)
                   w.Close()
               End Sub)
        Assert.Equal({"Warnings: some data points do not converge.", "Please set GAMMAO = 1 for screening nonconverged data"}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub ASolverThatPrintsMuchAndWritesAnEmptyDbRunsOnceAndIsReported()
        Ui.Install("slab.wgi")
        ' In the solver's place: counts its runs, prints far more than a pipe holds, then leaves an
        ' empty .db at the output prefix of wguide.cfg (line 6).
        File.WriteAllText(Parameters.m98engine, "#!/bin/sh" & vbLf & "cd ""$(dirname ""$0"")""; echo run >> runs; : > wguide.err; seq 100000; : > ""$(sed -n 6p wguide.cfg).db""" & vbLf)
        ' The abort is set up before the run, so a solver blocked on its full output pipe ends the
        ' test within 30 s rather than hanging it.
        AbortAStuckRun()
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.eval.PerformClick()
                   ' The empty .db is still listed as an output.
                   Assert.Equal({"slab.db"}, Names(w.OptBox))
                   w.Close()
               End Sub)
        ' Exactly one "run" line shows that the solver was started once.
        Assert.Equal({"run"}, File.ReadAllLines(Path.Combine(Ui.Root, "tools", "runs")))
        Assert.Equal({"No output data has been generated. Check input file."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub AMissingSolverIsReportedAndTheRunEnds()
        Ui.Install("slab.wgi")
        AbortAStuckRun()
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.layer.PerformClick()
                   ' The first layer run succeeds; only the second uses the missing solver path.
                   Parameters.m98engine = Path.Combine(Ui.Root, "tools", "missing.exe")
                   w.layer.PerformClick()
                   ' No Progress form may be left visible after the failed start, and the cursor
                   ' must be back at Default.
                   Assert.False(Application.OpenForms.OfType(Of Progress).Any(Function(f) f.Visible))
                   Assert.Equal(Cursors.Default, w.Cursor)
                   w.Close()
               End Sub)
        ' Only the failed start shows a message; the first run shows none.
        Assert.Single(Ui.Messages)
    End Sub

End Class
