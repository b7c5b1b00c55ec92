''' <summary>
''' Drives the WIFE input-file editor as a user would and checks the .wgi files it saves. Each test
''' installs a fresh folder and does all form work inside Ui.Run. Controls are driven with Text,
''' PerformClick and Ui.Leave, and the written file is read only after Run returns. Saving goes
''' through SaveAs, which registers a Ui.WhenOpen answer for the "Save as" dialog before clicking,
''' because the click blocks in that dialog until the timer-driven answerer types the path.
''' </summary>
Public Class WifeTests

    ''' <summary>Opens the editor from the main window, as File > Create New Input File does.</summary>
    Private Function OpenEditor() As WIFE
        ' Ui.Main resets the default instances, so each test starts from a new main window.
        Dim w = Ui.Main()
        w.CreateNewInputFileToolStripMenuItem.PerformClick()
        Dim ed = Global.Waveguide_3.My.MyProject.Forms.WIFE
        ed.WIFETab.SelectedTab = ed.TabPage5
        Return ed
    End Function

    Private Sub SaveAs(ByVal ed As WIFE, ByVal file As String)
        ' Registering must come first: PerformClick returns only after the modal dialog has
        ' closed.
        Ui.WhenOpen("Save as", Sub(f) Ui.Choose(ed.SaveFileDialog1, file))
        ed.SaveFile.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveFileWritesTheEnteredValues()
        Ui.Install()
        Dim file = Parameters.InputFolderPath & "rib.wgi"
        Ui.Run(Sub()
                   Dim ed = OpenEditor()
                   ed.WVL.Text = "1.55"
                   ed.QZMR.Text = "12.5"
                   ed.nreal.Text = "3.4"
                   ' Ui.Leave raises LostFocus, which is how the editor takes in a typed
                   ' thickness.
                   ed.tl.Text = "0" : Ui.Leave(ed.tl)
                   ed.nextlayer.PerformClick()
                   ed.nreal.Text = "3.6"
                   ed.nloss.Text = "0.01"
                   ed.tl.Text = "1.5" : Ui.Leave(ed.tl)
                   ed.nextlayer.PerformClick()
                   ed.nreal.Text = "3.3"
                   ed.LAYGAM.Text = "2"
                   ' Closing the dialog without choosing a file must leave the editor open. A real
                   ' save must dispose it.
                   Ui.WhenOpen("Save as", Sub(f) f.Close())
                   ed.SaveFile.PerformClick()
                   Assert.False(ed.IsDisposed)
                   SaveAs(ed, file)
                   Assert.True(ed.IsDisposed)
               End Sub)
        ' Blank lines and lines starting with "!" are dropped before checking.
        Dim lines = IO.File.ReadAllLines(file).Where(Function(l) l <> "" AndAlso Not l.StartsWith("!")).ToArray
        Assert.Contains("STRUCT WVL=1.55", lines)
        Assert.Contains(" QZMR=12.5 ", lines.Single(Function(l) l.Contains("EPS1=")))
        ' Values never entered are written as zero. For example, layer 1 has no NLOSS, giving
        ' NLOSS=0, and the last layer has no thickness, giving TL=0.
        Assert.Equal({"LAYER NREAL=3.4 NLOSS=0 TL=0", "LAYER NREAL=3.6 NLOSS=0.01 TL=1.5", "LAYER NREAL=3.3 NLOSS=0 TL=0"},
                     lines.Where(Function(l) l.StartsWith("LAYER")))
        ' The record order is fixed: three CASE, MODCON, three STRUCT, one LAYER per layer, three
        ' OUTPUT, GAMOUT, four LOOPX, four LOOPZ, then END.
        Assert.Equal({"CASE", "CASE", "CASE", "MODCON", "STRUCT", "STRUCT", "STRUCT", "LAYER", "LAYER", "LAYER", "OUTPUT", "OUTPUT", "OUTPUT", "GAMOUT",
                      "LOOPX1", "LOOPX2", "LOOPX3", "LOOPX4", "LOOPZ1", "LOOPZ2", "LOOPZ3", "LOOPZ4", "END"}, lines.Select(Function(l) l.Split(" "c)(0)))
        Assert.Contains("LOOPZ1 ILZ=17 FINV=10 ZINC=-0.01", lines)
    End Sub

    <Fact>
    Public Sub LayerSteppingStopsAtTheFirstAndTheLastLayer()
        Ui.Install()
        Ui.Run(Sub()
                   Dim ed = OpenEditor()
                   ' Stepping back from layer 1 stays at 1. Four steps forward stop at 3, the
                   ' default count, whose thickness shows INFINITE.
                   ed.prevlayer.PerformClick()
                   Assert.Equal("1", ed.layerno.Text)
                   For i = 1 To 4
                       ed.nextlayer.PerformClick()
                   Next
                   Assert.Equal("3", ed.layerno.Text)
                   Assert.Equal("INFINITE", ed.tl.Text)
                   ed.prevlayer.PerformClick()
                   Assert.Equal("2", ed.layerno.Text)
                   ed.Cancel.PerformClick()
                   Assert.True(ed.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub MaterialSystemLayersWriteMatsysAndPlLines()
        Ui.Install()
        Dim file = Parameters.InputFolderPath & "mat.wgi"
        Ui.Run(Sub()
                   Dim ed = OpenEditor()
                   ' After ResetLAYER, the layers have thickness 1. Across both tests here, the
                   ' untouched layers read back as 3.55, 3.6 and 3.4.
                   ed.ResetLAYER.PerformClick()
                   ed.nextlayer.PerformClick()
                   ed.UseMATS.Checked = True
                   ' Index 2 is written as MATSYS=3. The nreal and nloss fields are saved as XPERC
                   ' and YPERC.
                   ed.lmatsys.SelectedIndex = 2
                   ed.nreal.Text = "0.3"
                   ed.nloss.Text = "0.6"
                   ed.nextlayer.PerformClick()
                   ed.UseMATS.Checked = True
                   ' The last system (MATSYS=14) takes a single PL value. The label changes to
                   ' Lambda and nloss is hidden.
                   ed.lmatsys.SelectedIndex = ed.lmatsys.Items.Count - 1
                   Assert.Equal("Lambda", ed.xperclabel.Text)
                   Assert.False(ed.nloss.Visible)
                   ed.nreal.Text = "1.3"
                   SaveAs(ed, file)
               End Sub)
        Assert.Equal({"LAYER NREAL=3.55 NLOSS=0 TL=1", "LAYER MATSYS=3 XPERC=0.3 YPERC=0.6 TL=1", "LAYER MATSYS=14 PL=1.3 TL=1"},
                     IO.File.ReadAllLines(file).Where(Function(l) l.StartsWith("LAYER")))
    End Sub

    <Fact>
    Public Sub SteppingKeepsEachLayersTypeAndCompositionReferences()
        Ui.Install()
        Dim file = Parameters.InputFolderPath & "ref.wgi"
        Ui.Run(Sub()
                   Dim ed = OpenEditor()
                   ed.ResetLAYER.PerformClick()
                   ed.UseMATS.Checked = True
                   ed.lmatsys.SelectedIndex = 2
                   ' Composition references are saved as ^2 and ^1 whatever their case. Stepping
                   ' to a plain layer and back must restore both the layer type and the raw text.
                   ed.nreal.Text = "xperc2"
                   ed.nloss.Text = "YPERC1"
                   ed.nextlayer.PerformClick()
                   Assert.True(ed.UseID.Checked)
                   ed.prevlayer.PerformClick()
                   Assert.True(ed.UseMATS.Checked)
                   Assert.Equal("xperc2", ed.nreal.Text)
                   SaveAs(ed, file)
               End Sub)
        Assert.Equal({"LAYER MATSYS=3 XPERC=^2 YPERC=^1 TL=1", "LAYER NREAL=3.6 NLOSS=0 TL=1", "LAYER NREAL=3.4 NLOSS=0 TL=1"},
                     IO.File.ReadAllLines(file).Where(Function(l) l.StartsWith("LAYER")))
    End Sub

    <Fact>
    Public Sub TheLayerCountStaysWithin40AndMayBeCleared()
        Ui.Install()
        Ui.Run(Sub()
                   Dim ed = OpenEditor()
                   ' A count of 50 is cut to 40 when the field is left, and 45 steps stop at layer
                   ' 40. Over the whole run, including clearing the count, exactly one message is
                   ' expected.
                   ed.ttnumly.Text = "50" : Ui.Leave(ed.ttnumly)
                   Assert.Equal("40", ed.ttnumly.Text)
                   For i = 1 To 45
                       ed.nextlayer.PerformClick()
                   Next
                   Assert.Equal("40", ed.layerno.Text)
                   ed.ttnumly.Text = "" : Ui.Leave(ed.ttnumly)
                   ed.Cancel.PerformClick()
               End Sub)
        Assert.Equal({"The total No. of layers cannot be greater than 40 in WIFE. Please use the text editor to add more layers!"}, Ui.Messages)
    End Sub

End Class
