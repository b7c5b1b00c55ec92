' Restores groups of the form's inputs to fixed default values, and either saves the entries to a
' .wgi file or closes without saving. Each reset handler rewrites one group of controls or layer
' arrays. The arrays are indexed by layer number, and the layer text boxes only show the entry
' that layerno.Text selects. Saving first commits the displayed layer through store_lyinfo, then
' asks for a path under the work\input folder, writes it with InFileWriteOut and closes the form.
Partial Public Class WIFE
    Inherits System.Windows.Forms.Form

#Region "Reset Functions"
    Private Sub ResetLAYER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetLAYER.Click
        ' Restores three layers, each of type 1 with thickness 1.0 and real values 3.55, 3.6 and
        ' 3.4; nlossyperarray and matsysarray are not reset here, so the loss and material shown
        ' come from whatever layer 1 already held.
        typeselarray(1) = 1
        typeselarray(2) = 1
        typeselarray(3) = 1
        nrealxperarray(1) = 3.55
        nrealxperarray(2) = 3.6
        nrealxperarray(3) = 3.4
        tlarray(1) = 1.0
        tlarray(2) = 1.0
        tlarray(3) = 1.0
        ttnumly.Text = 3
        ' layerno must be set before the following lines, which use layerno.Text as the array
        ' index through implicit string-to-number conversion, so they reload layer 1.
        layerno.Text = 1
        tl.Text = tlarray(layerno.Text)
        nreal.Text = nrealxperarray(layerno.Text)
        nloss.Text = nlossyperarray(layerno.Text)
        lmatsys.SelectedIndex = matsysarray(layerno.Text)
        ' Type 1 checks UseID and type 2 checks UseMATS; any other value leaves both buttons
        ' unchanged.
        If typeselarray(layerno.Text) = 1 Then UseID.Checked = True
        If typeselarray(layerno.Text) = 2 Then UseMATS.Checked = True
    End Sub

    Private Sub ResetOUTPUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetOUTPUT.Click
        PHMO.CheckState = CheckState.Checked
        GAMMAO.CheckState = CheckState.Unchecked
        WZRO.CheckState = CheckState.Checked
        WZIO.CheckState = CheckState.Checked
        QZRO.CheckState = CheckState.Checked
        QZIO.CheckState = CheckState.Checked
        FWHPNO.CheckState = CheckState.Unchecked
        FWHPFO.CheckState = CheckState.Unchecked
        KMO.CheckState = CheckState.Checked
        ITO.CheckState = CheckState.Checked
        SPLTFL.CheckState = CheckState.Unchecked
        MODOUT.CheckState = CheckState.Unchecked
        LYROUT.CheckState = CheckState.Unchecked
    End Sub

    Private Sub ResetGAMOUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetGAMOUT.Click
        LAYGAM.Text = "2"
        COMPGAM.CheckState = CheckState.Unchecked
        GAMALL.CheckState = CheckState.Unchecked
    End Sub

    Private Sub ResetLOOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetLOOP.Click
        LOOPX1.CheckState = CheckState.Unchecked
        LOOPX2.CheckState = CheckState.Unchecked
        LOOPX3.CheckState = CheckState.Unchecked
        LOOPX4.CheckState = CheckState.Unchecked

        ' Only the first z loop is on by default, with list index 16 and the values 10.60 and
        ' -0.01 set below; the other loops stay off with index 0.
        LOOPZ1.CheckState = CheckState.Checked
        LOOPZ2.CheckState = CheckState.Unchecked
        LOOPZ3.CheckState = CheckState.Unchecked
        LOOPZ4.CheckState = CheckState.Unchecked

        LVX1.SelectedIndex = 0
        LVX2.SelectedIndex = 0
        LVX3.SelectedIndex = 0
        LVX4.SelectedIndex = 0
        LVZ1.SelectedIndex = 16
        LVZ2.SelectedIndex = 0
        LVZ3.SelectedIndex = 0
        LVZ4.SelectedIndex = 0

        FVX1.Text = "4.1"
        FVX2.Text = "0"
        FVX3.Text = "0"
        FVX4.Text = "0"
        FVZ1.Text = "10.60"
        FVZ2.Text = "0"
        FVZ3.Text = "0"
        FVZ4.Text = "0"

        XIN1.Text = "0.1"
        XIN2.Text = "0.1"
        XIN3.Text = "0.1"
        XIN4.Text = "0.1"
        ZIN1.Text = "-0.01"
        ZIN2.Text = "0.1"
        ZIN3.Text = "0.1"
        ZIN4.Text = "0.1"
        LLY1.Text = "2"
        LLY2.Text = "2"
        LLY3.Text = "2"
        LLY4.Text = "2"
    End Sub

#End Region

#Region "Save and Cancel Functions"
    Private Sub SaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFile.Click
        ' Int converts the layer box text to a whole number; non-numeric text raises a conversion
        ' error here, before anything is stored or written.
        lynum = Int(layerno.Text)
        ' Commits the layer currently on screen into the arrays before the file is written.
        Call store_lyinfo()
        ' finish up dialog box stuff
        SaveFileDialog1.Title = "Save as"
        SaveFileDialog1.Filter = " WGI files(*.wgi)|*.wgi"
        SaveFileDialog1.InitialDirectory = Parameters.CurrentDir & "\work\input\"
        ' A cancelled dialog writes nothing and leaves the form open.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        InFileWriteOut(SaveFileDialog1.FileName)
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Closes without calling store_lyinfo or writing a file, so entries not yet saved are not
        ' written.
        Me.Close()
    End Sub

#End Region

End Class
