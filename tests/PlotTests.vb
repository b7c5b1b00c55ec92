''' <summary>Plot SELECTED Output File and Overlay SELECTED Field, through CreatePlot and Plot.</summary>
Public Class PlotTests

    ''' <summary>
    ''' Writes an empty two.wgi so its outputs, all named two.*, are listed. A name of the form
    ''' "source&gt;target" copies tests/data/source as target; for example "one.nf&gt;two.db" copies
    ''' one.nf as two.db. A plain name is copied as it is.
    ''' </summary>
    Private Shared Sub Outputs(ByVal ParamArray names() As String)
        File.WriteAllText(Parameters.InputFolderPath & "two.wgi", "")
        For Each name In names
            File.Copy(Path.Combine(Ui.Repo, "tests", "data", name.Split(">"c)(0)), Parameters.OutputFolderPath & name.Split(">"c).Last)
        Next
    End Sub

    ''' <summary>
    ''' Gives "x,y" pairs joined by spaces. Double is turned into text with the current culture, so
    ''' the expected strings assume '.' as the decimal separator.
    ''' </summary>
    Private Shared Function Points(ByVal curve As ZedGraph.CurveItem) As String
        Return String.Join(" ", Enumerable.Range(0, curve.Points.Count).Select(Function(i) curve.Points(i).X & "," & curve.Points(i).Y))
    End Function

    <Fact>
    Public Sub PlotsEachChosenBlockAndColumnFromTheFile()
        Ui.Install()
        Outputs("two.nf")
        Dim panes, overlaid As ZedGraph.GraphPane()
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.PlotSELECTEDFileToolStripMenuItem.PerformClick()
                   ' The click returns while CreatePlot stays open, so the test reaches the form
                   ' through its My.Forms default instance.
                   Dim cp = Global.Waveguide_3.My.MyProject.Forms.CreatePlot
                   ' two.nf holds two blocks, so the block list has two entries.
                   Assert.Equal(2, cp.BlockList.Items.Count)
                   cp.BlockList.SetItemChecked(0, True)
                   cp.BlockList.SetItemChecked(1, True)
                   cp.YList.SetItemChecked(3, True)
                   ' Each checked block gets its own pane: two panes for two blocks (asserted
                   ' below).
                   cp.PlotBtn.PerformClick()
                   panes = Application.OpenForms.OfType(Of Plot).Last.WGgraph.MasterPane.PaneList.ToArray
                   w.PlotSELECTEDFileToolStripMenuItem.PerformClick()
                   ' The form is looked up again, because the second click may create a new
                   ' instance.
                   cp = Global.Waveguide_3.My.MyProject.Forms.CreatePlot
                   cp.BlockList.SetItemChecked(0, True)
                   cp.BlockList.SetItemChecked(1, True)
                   cp.YList.SetItemChecked(1, True)
                   ' With OLAllCheck set, every checked block is drawn as a curve in a single
                   ' pane.
                   cp.OLAllCheck.Checked = True
                   cp.PlotBtn.PerformClick()
                   overlaid = Application.OpenForms.OfType(Of Plot).Last.WGgraph.MasterPane.PaneList.ToArray
                   w.Close()
               End Sub)
        Assert.Equal(2, panes.Length)
        ' The values are those of the first and second blocks of tests/data/two.nf, in the chosen
        ' column.
        Assert.Equal("-1,0.1 0,0.5 0.5,1 1,0.5 2,0.1", Points(panes(0).CurveList.Single))
        Assert.Equal("-1,-0.2 0,0.7 0.5,0 1,-0.7 2,-0.2", Points(panes(1).CurveList.Single))
        Assert.Equal(2, overlaid.Single.CurveList.Count)
        Assert.Equal("-1,0.2 0,0.7 0.5,0 1,0.7 2,0.2", Points(overlaid.Single.CurveList(1)))
    End Sub

    <Fact>
    Public Sub OverlaysTheFieldOfEachChosenFile()
        Ui.Install()
        Outputs("two.nf", "one.nf")
        Dim curves As ZedGraph.CurveItem()
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   ' The selected output becomes the reference; both handlers are registered
                   ' before OLSlctfiles opens the Over dialog and then the Create plot form.
                   w.OptBox.SelectedItem = "two.nf"
                   Ui.WhenOpen("Overlay fields of different structures",
                               Sub(f)
                                   Dim over = CType(f, Over)
                                   over.FromBox.SelectedItem = "one.nf"
                                   over.add.PerformClick()
                                   over.Action.PerformClick()
                               End Sub)
                   Ui.WhenOpen("Create plot",
                               Sub(f)
                                   Dim cp = CType(f, CreatePlot)
                                   cp.BlockList.SetItemChecked(0, True)
                                   cp.YList.SetItemChecked(3, True)
                                   cp.PlotBtn.PerformClick()
                               End Sub)
                   w.OLSlctfiles.PerformClick()
                   curves = Application.OpenForms.OfType(Of Plot).Last.WGgraph.GraphPane.CurveList.ToArray
                   w.Close()
               End Sub)
        Assert.Equal(2, curves.Length)
        Assert.Equal("-1,0.1 0,0.5 0.5,1 1,0.5 2,0.1", Points(curves(0)))
        ' one.nf has four points against two.nf's five, so overlaid curves need not share their x
        ' values.
        Assert.Equal("-1,0.3 0,0.6 1,0.9 2,0.3", Points(curves(1)))
        ' The overlay flag is cleared once the overlay has been drawn.
        Assert.False(Parameters.OLfiles)
    End Sub

    <Fact>
    Public Sub SavesThePictureAsJpegBmpGifAndPng()
        Ui.Install()
        Outputs("two.nf")
        Dim extensions = {"jpg", "bmp", "gif", "png"}
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.PlotSELECTEDFileToolStripMenuItem.PerformClick()
                   Dim cp = Global.Waveguide_3.My.MyProject.Forms.CreatePlot
                   cp.BlockList.SetItemChecked(0, True)
                   cp.YList.SetItemChecked(1, True)
                   cp.PlotBtn.PerformClick()
                   Dim p = Application.OpenForms.OfType(Of Plot).Last
                   ' FilterIndex is 1-based and goes with extensions(k - 1); Ui.Choose fills the
                   ' file name in the save dialog that the click opens.
                   For k = 1 To 4
                       Dim file = Parameters.OutputFolderPath & "picture." & extensions(k - 1)
                       p.SaveFileDialog1.FilterIndex = k
                       Ui.WhenOpen("Save an Image File", Sub(f) Ui.Choose(p.SaveFileDialog1, file))
                       p.save.PerformClick()
                   Next
                   w.Close()
               End Sub)
        ' RawFormat is read from the saved file's content, so this checks that each file was
        ' written in its format and not only given its extension.
        Dim formats = extensions.Select(Function(x) Drawing.Image.FromFile(Parameters.OutputFolderPath & "picture." & x).RawFormat)
        Assert.Equal({Drawing.Imaging.ImageFormat.Jpeg, Drawing.Imaging.ImageFormat.Bmp, Drawing.Imaging.ImageFormat.Gif, Drawing.Imaging.ImageFormat.Png}, formats)
    End Sub

    <Fact>
    Public Sub BlocksRunFromTheirHeaderToTheNextHeader()
        Ui.Install()
        Outputs("two.nf")
        ' The Plot form is created without being shown; GetBegin and GetEnd are given only the
        ' file name and read it from the output folder.
        Dim p As New Plot
        Assert.Equal({6, 0}, p.GetBegin({1, 0}, "two.nf"))
        Assert.Equal({12, 6}, p.GetEnd({1, 0}, "two.nf"))
    End Sub

    <Fact>
    Public Sub RefusesResultTablesAndFilesWithoutData()
        Ui.Install()
        ' one.nf is plottable data copied under a .db name, so the refusal depends on the
        ' extension alone.
        Outputs("one.nf>two.db")
        ' The file has a header line and no data lines.
        File.WriteAllText(Parameters.OutputFolderPath & "two.nf", "X" & vbTab & "ABS" & vbLf)
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.OptBox.SelectedItem = "two.db"
                   w.PlotSELECTEDFileToolStripMenuItem.PerformClick()
                   w.OptBox.SelectedItem = "two.nf"
                   ' OnDoubleClick is protected, so it is invoked through reflection to raise the
                   ' list's DoubleClick event, which plots the selected output.
                   GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(w.OptBox, {EventArgs.Empty})
                   w.Close()
               End Sub)
        ' The two refusals appear in the order the actions were made.
        Assert.Equal({"Please do not choose .db or .ot or .ly file to plot!", "This file contains no data to plot!"}, Ui.Messages)
    End Sub

End Class
