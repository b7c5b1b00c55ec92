''' <summary>
''' Drives the main window: IptBox lists the *.wgi files in Parameters.InputFolderPath, and OptBox
''' lists the files in Parameters.OutputFolderPath that share the selected input's stem. A run
''' (EVAL, LAYER or PROFILE) writes its settings into the config file at Parameters.cfgpath and
''' shows the Progress dialog modally. It then rebuilds OptBox, loads the error log into LogBox and
''' screens the results. State passes through shared Parameters members (filefname, filename,
''' plotfile, ref_file and several flags), which are set before CreatePlot, Over or SummaryOfDB is
''' shown. Most actions rebuild filefname and filename from the current IptBox selection first, so
''' they depend on an input being selected.
''' </summary>
Public Class MainUI

    Private Sub MainUI_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadInput()
    End Sub

    ''' <summary>
    ''' Fills IptBox with bare file names, without the folder, because later code always prefixes
    ''' Parameters.InputFolderPath itself.
    ''' </summary>
    Private Sub LoadInput()
        Me.IptBox.Items.Clear()
        Dim di As New IO.DirectoryInfo(Parameters.InputFolderPath)
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.wgi")
        Dim fi As IO.FileInfo
        For Each fi In aryFi
            Me.IptBox.Items.Add(fi.Name)
        Next
        ' Selecting an item raises SelectedIndexChanged, which refills OptBox through RefreshOutput.
        ' The list is sorted, so index 0 is the alphabetically first input file.
        If Me.IptBox.Items.Count > 0 Then Me.IptBox.SetSelected(0, True)

        If Me.OptBox.Items.Count > 0 Then Me.OptBox.SetSelected(0, True)
    End Sub
    ''' <summary>
    ''' Lists the same files as LoadInput but does not select an output; selecting input 0 still
    ''' rebuilds OptBox through the selection handler.
    ''' </summary>
    Private Sub RefreshInput()
        Me.IptBox.Items.Clear()
        Dim di As New IO.DirectoryInfo(Parameters.InputFolderPath)
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.wgi")
        Dim fi As IO.FileInfo
        For Each fi In aryFi
            Me.IptBox.Items.Add(fi.Name)
        Next
        If Me.IptBox.Items.Count > 0 Then Me.IptBox.SetSelected(0, True)

    End Sub

    Private Sub RefreshOutput()
        Me.OptBox.Items.Clear()
        ' With no input file selected the list stays empty. Else it holds only files that share the
        ' selected input's stem.
        If Me.IptBox.SelectedItem Is Nothing Then Exit Sub
        Parameters.filefname = Me.IptBox.SelectedItem.ToString
        ' Strips the extension to get the stem shared by all outputs of a run: a filefname of
        ' "slab.wgi" gives a filename of "slab".
        Parameters.filename = IO.Path.GetFileNameWithoutExtension(Parameters.InputFolderPath & Parameters.filefname)
        ' The wildcard "slab.*" picks up every output named after the input, such as slab.db or
        ' slab.ip.
        Dim fnamout As String = Parameters.filename & ".*"
        Dim di As New IO.DirectoryInfo(Parameters.OutputFolderPath)
        Dim aryFi As IO.FileInfo() = di.GetFiles(fnamout)
        Dim fi As IO.FileInfo
        For Each fi In aryFi
            Me.OptBox.Items.Add(fi.Name)
        Next
        If Me.OptBox.Items.Count > 0 Then Me.OptBox.SetSelected(0, True)
    End Sub


    ''' <summary>
    ''' Replaces the log with a header and the elapsed time, then appends every line of the error
    ''' file at Parameters.errpath, which must exist when this runs. The time is shown in seconds,
    ''' so 2500 ms shows as "2.5s".
    ''' </summary>
    Private Sub loadlogbox(ByVal command As String, ByVal swatch As Stopwatch)
        Me.LogBox.Items.Clear()
        Me.LogBox.Items.Add(command & " of " & Parameters.filefname & " was executed at " & Now)
        Me.LogBox.Items.Add("Execution time is about " & (swatch.ElapsedMilliseconds / 1000).ToString & "s")
        Me.LogBox.Items.Add("   ")
        Me.LogBox.Items.AddRange(IO.File.ReadAllLines(Parameters.errpath))
    End Sub

    ''' <summary>
    ''' Runs one command for the selected input. The order of steps matters: the config is written
    ''' before the modal Progress dialog, OptBox is refreshed before the error check counts its
    ''' items, and IP_check runs last on the refreshed list.
    ''' </summary>
    Private Sub evaluate(ByVal command As String)
        If Me.IptBox.SelectedItem Is Nothing Then MsgBox("Please refresh input file list and select an input file") : Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Parameters.filefname = Me.IptBox.SelectedItem.ToString
        Parameters.filename = IO.Path.GetFileNameWithoutExtension(Parameters.InputFolderPath & Parameters.filefname)
        ' The config file must hold at least eight lines, because entries 3 to 7 (zero-based) are
        ' overwritten in place and the other lines are written back unchanged.
        Dim ecfg As String() = IO.File.ReadAllLines(Parameters.cfgpath)
        ecfg(3) = "OFF"
        ' Paths are joined by plain concatenation, so both folder paths must already end with a
        ' separator. For "slab", entry 4 becomes InputFolderPath & "slab.wgi" and entry 5 becomes
        ' OutputFolderPath & "slab", with no extension.
        ecfg(4) = Parameters.InputFolderPath & Parameters.filename & ".wgi"
        ecfg(5) = Parameters.OutputFolderPath & Parameters.filename
        ecfg(6) = "AUTO"
        ecfg(7) = command
        IO.File.WriteAllLines(Parameters.cfgpath, ecfg)

        Dim oSW As New Stopwatch
        oSW.Start()
        ' ShowDialog blocks until the dialog closes, so the stopwatch measures how long the dialog
        ' stayed open.
        Progress.ShowDialog()
        oSW.Stop()
        RefreshOutput()
        loadlogbox(command, oSW)
        Me.Cursor = Cursors.Default
        Multi_ErrorCheck(command)
        IP_check()
    End Sub
    ''' <summary>
    ''' Screens a finished run in a fixed order: any case-sensitive "ERROR" text in the log stops it
    ''' first, then an empty output list stops it. Only after both checks pass does it look at the
    ''' .db file.
    ''' </summary>
    Private Sub Multi_ErrorCheck(ByVal etype As String)
        Dim alltxt As String = IO.File.ReadAllText(Parameters.errpath)
        Dim index As Integer = alltxt.IndexOf("ERROR")
        If index >= 0 Then
            MsgBox("Errors exist in the input file. See LOG for more details...")
            Exit Sub
        ElseIf Me.OptBox.Items.Count = 0 Then
            MsgBox("No output generated. Check errors in input file.")
            Exit Sub
        End If
        Parameters.filefname = Me.IptBox.SelectedItem.ToString
        Parameters.filename = IO.Path.GetFileNameWithoutExtension(Parameters.InputFolderPath & Parameters.filefname)
        Dim nodb As Boolean = False

        ' Only commands containing "EVAL" produce the .db file checked here; LAYER and PROFILE
        ' runs stop after the two checks above.
        If etype.Contains("EVAL") Then
            Dim dblines As String() = IO.File.ReadAllLines(Parameters.OutputFolderPath & Parameters.filename & ".db")
            ' A file with one line holds only the header row, so it has no data points.
            If dblines.Length <= 1 Then
                MsgBox("No output data has been generated. Check input file.")
                Exit Sub
            End If
            nodb = CheckGAMinDB()
            If nodb Then
                MsgBox(" Warnings: some data points do not converge.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the number after "IL" on the first input line containing "CASE". The first
    ''' space-separated token containing "IL" loses its first three characters and Val reads the
    ''' leading number, so "IL=25" gives 25. If no such token exists, the default Integer value 0 is
    ''' returned. It is Shared, so it reads only the file and no form state.
    ''' </summary>
    Shared Function extract_IL(ByVal fname As String) As Integer
        Dim ilval As Integer
        Dim intxt As String() = IO.File.ReadAllLines(Parameters.InputFolderPath & fname)
        Dim il As Boolean = False
        For Each line As String In intxt
            If line.Contains("CASE") Then
                Dim ary As String() = line.Split(" "c)
                For Each item As String In ary
                    If item.Contains("IL") Then
                        ilval = CInt(Val(item.Remove(0, 3)))
                        il = True
                        Exit For
                    End If
                Next
                ' Leaves the line loop as soon as one value is taken, so later CASE lines are
                ' ignored.
                If il Then Exit For
            End If
        Next
        Return ilval
    End Function

    ''' <summary>
    ''' Finds the first tab-separated header column whose name contains "GAMMA". It returns True as
    ''' soon as any data row holds 0 in that column. If no such column exists, it sets GAMcheck to
    ''' False and returns False; a file with the column sets it back to True.
    ''' </summary>
    Function CheckGAMinDB() As Boolean
        Dim noGAM As Boolean = False
        Parameters.filefname = Me.IptBox.SelectedItem.ToString
        Parameters.filename = IO.Path.GetFileNameWithoutExtension(Parameters.InputFolderPath & Parameters.filefname)
        Dim dbPath As String = Parameters.OutputFolderPath & Parameters.filename & ".db"
        Dim dblines As String() = IO.File.ReadAllLines(dbPath)
        ' Only the first line is the header. For example, "N<TAB>NEFF<TAB>GAMMA" gives column 2; a
        ' data row "1<TAB>3.2<TAB>0" then makes the function return True.
        Dim dbary As String() = dblines(0).Split(ControlChars.Tab)
        Dim GAMrow As Integer = -1
        For i = 0 To dbary.GetUpperBound(0)
            If dbary(i).Contains("GAMMA") Then
                GAMrow = i
                Exit For
            End If
        Next
        If GAMrow.Equals(-1) Then
            MsgBox("Please set GAMMAO = 1 for screening nonconverged data")
            Parameters.GAMcheck = False
            Return False
        Else
            Parameters.GAMcheck = True
            ' Starts at 1 to skip the header. Each data row must have a parseable number in that
            ' column, or Double.Parse throws.
            For i = 1 To dblines.GetUpperBound(0)
                Dim coDB As String() = dblines(i).Split(ControlChars.Tab)
                If Double.Parse(coDB(GAMrow)).Equals(0) Then
                    noGAM = True
                    Exit For
                End If
            Next
            Return noGAM
        End If

    End Function


    ''' <summary>
    ''' Over is shown modally and decides whether the overlap run starts by leaving
    ''' Parameters.StartOVLP True. Only on that path are the Progress run, refresh and log done and
    ''' both flags reset; otherwise OverlapCheck stays True.
    ''' </summary>
    Private Sub OVLP_integral()
        Parameters.OverlapCheck = True
        Over.ShowDialog()
        If Parameters.StartOVLP = True Then
            Dim oSW As New Stopwatch
            oSW.Start()
            Progress.ShowDialog()
            oSW.Stop()
            RefreshOutput()
            loadlogbox("OVERLAP", oSW)
            Parameters.StartOVLP = False
            Parameters.OverlapCheck = False
        End If

    End Sub

    ''' <summary>
    ''' Sets Parameters.IPgenerated to True when any listed output name contains ".ip". It never
    ''' sets the flag back to False, so once set it stays set.
    ''' </summary>
    Private Sub IP_check()
        For i As Integer = 0 To Me.OptBox.Items.Count - 1
            If Me.OptBox.Items(i).ToString.Contains(".ip") Then
                Parameters.IPgenerated = True
                Exit For
            End If
        Next
    End Sub

    Private Sub eval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eval.Click
        evaluate("EVAL")
        ' Set only after evaluate returns, including when the run was refused for a missing
        ' selection.
        Parameters.ILcheck = 30
    End Sub

    Private Sub layer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles layer.Click
        evaluate("LAYER")
    End Sub

    Private Sub IndexProf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexProf.Click
        evaluate("PROFILE")
    End Sub
    Private Sub RfrOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfrOpt.Click
        RefreshOutput()
    End Sub
    Private Sub RfrIpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfrIpt.Click
        RefreshInput()
    End Sub
    Private Sub IptBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IptBox.MouseUp
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            Me.ContextMenuStrip1.Show(IptBox, e.Location)
        End If
    End Sub


    ''' <summary>
    ''' Every selection change rebuilds OptBox, including the change to no selection that
    ''' Items.Clear causes in RefreshInput.
    ''' </summary>
    Private Sub IptBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IptBox.SelectedIndexChanged
        RefreshOutput()
        If Me.OptBox.Items.Count > 0 Then Me.OptBox.SetSelected(0, True)
    End Sub
    Private Sub OptBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OptBox.MouseUp
        ' A missing selection shows the message for any mouse button, not just a right click.
        If Me.OptBox.SelectedItem Is Nothing Then
            MsgBox("Please refresh output file list and select an output file")
        ElseIf (e.Button = Windows.Forms.MouseButtons.Right) Then
            Me.ContextMenuStrip2.Show(OptBox, e.Location)
        End If
    End Sub
    ''' <summary>
    ''' Text outputs (.ly, .ovp, .db, .ip, .ot) open in the program Windows associates with the
    ''' extension. Any other output goes to CreatePlot, but only when it has more than one line,
    ''' because the first line is not data.
    ''' </summary>
    Private Sub OptBox_doubleclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptBox.DoubleClick
        Dim ext As String
        Parameters.filefname = Me.IptBox.SelectedItem.ToString
        Parameters.filename = IO.Path.GetFileNameWithoutExtension(Parameters.InputFolderPath & Parameters.filefname)
        Parameters.plotfile = Me.OptBox.SelectedItem.ToString
        Dim outfilepath As String = Parameters.OutputFolderPath & Parameters.plotfile
        ext = IO.Path.GetExtension(outfilepath)
        If ext.Equals(".ly") Or ext.Equals(".ovp") Or ext.Equals(".db") Or ext.Equals(".ip") Or ext.Equals(".ot") Then
            Process.Start(outfilepath)
        Else
            Dim lines As String() = IO.File.ReadAllLines(outfilepath)
            If lines.Length <= 1 Then
                MsgBox("This file contains no data to plot!")
            Else
                IP_check()
                CreatePlot.Show()
            End If
        End If
    End Sub
    ''' <summary>
    ''' One handler serves a double click on IptBox and three menu items, all opening the input file
    ''' in its associated program.
    ''' </summary>
    Private Sub EditSELECTEDFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSELECTEDFileToolStripMenuItem.Click, IptBox.MouseDoubleClick, EditSelectedInputFileToolStripMenuItem.Click, ViewSelectedInputFileToolStripMenuItem.Click
        If Me.IptBox.SelectedItem Is Nothing Then MsgBox("Please refresh input file list and select an input file") : Exit Sub
        Process.Start(Parameters.InputFolderPath & Me.IptBox.SelectedItem.ToString)
    End Sub
    
    Private Sub CreateNewInputFileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewInputFileToolStripMenuItem1.Click
        WIFE.Show()
    End Sub

    Private Sub MOVEDELETERENAMEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MOVEDELETERENAMEToolStripMenuItem.Click
        ' Opens Explorer at the input folder, where moving, deleting and renaming are done by
        ' hand; the list is not refreshed afterwards.
        System.Diagnostics.Process.Start("explorer.exe", Parameters.InputFolderPath)
    End Sub
    Private Sub ViewSELECTEDFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewSELECTEDFileToolStripMenuItem.Click
        Process.Start(Parameters.OutputFolderPath & Me.OptBox.SelectedItem.ToString)
    End Sub

    Private Sub MOVERENAMEDELETEOutputFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MOVERENAMEDELETEOutputFileToolStripMenuItem.Click
        Process.Start("explorer.exe", Parameters.OutputFolderPath)
    End Sub

    Private Sub CreateNewInputFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewInputFileToolStripMenuItem.Click
        WIFE.Show()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub
    Private Sub ViewSelectedOutputFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewSelectedOutputFileToolStripMenuItem.Click
        If Me.OptBox.SelectedItem Is Nothing Then MsgBox("Please refresh output file list and select an output file") : Exit Sub
        Process.Start(Parameters.OutputFolderPath & Me.OptBox.SelectedItem.ToString)
    End Sub
    Private Sub EvaluateInputFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvaluateInputFileToolStripMenuItem.Click
        evaluate("EVAL")
        Parameters.ILcheck = 30
    End Sub
    Private Sub GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem.Click
        evaluate("LAYER")
    End Sub
    Private Sub GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem.Click
        evaluate("PROFILE")
    End Sub

    Private Sub CalculateOverlapIntegralToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateOverlapIntegralToolStripMenuItem.Click, OVLP.Click, CalculateOverlapIntegralToolStripMenuItem1.Click
        ' OrElse stops before ToString is called on a missing selection. The extension check is
        ' case-sensitive, so only ".ovin" passes.
        If Me.OptBox.SelectedItem Is Nothing OrElse Not IO.Path.GetExtension(Parameters.OutputFolderPath & Me.OptBox.SelectedItem.ToString).Equals(".ovin") Then
            MsgBox("Please select the .ovin file for overlap integral!")
        Else
            Parameters.ref_file = Me.OptBox.SelectedItem.ToString
            OVLP_integral()
        End If
    End Sub
    Private Sub PlotSELECTEDFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotSELECTEDFileToolStripMenuItem.Click
        ' Unlike a double click, this lets .ovp and .ip files go to CreatePlot and blocks only
        ' .db, .ot and .ly.
        Dim ext As String = IO.Path.GetExtension(Parameters.OutputFolderPath & Me.OptBox.SelectedItem.ToString)
        If ext.Equals(".db") Or ext.Equals(".ot") Or ext.Equals(".ly") Then
            MsgBox(" Please do not choose .db or .ot or .ly file to plot!")
        Else
            IP_check()
            Parameters.filefname = Me.IptBox.SelectedItem.ToString
            Parameters.filename = IO.Path.GetFileNameWithoutExtension(Parameters.InputFolderPath & Parameters.filefname)
            Parameters.plotfile = Me.OptBox.SelectedItem.ToString
            CreatePlot.Show()
        End If
    End Sub
    ''---------------BRIEF SUMMARY INFO IN DB FILE-------------------------

    Private Sub GetEigens()
        ' Relies on Parameters.filename having just been set by GetNum_Click, and treats an empty
        ' output list as no evaluation run.
        If Me.OptBox.Items.Count = 0 Then
            MsgBox("Eigenvalues have not been calculated!")
        Else
            Dim db As String() = IO.File.ReadAllLines(Parameters.OutputFolderPath & Parameters.filename & ".db")
            ' A .db file with only its header line has no eigenvalue rows to summarize.
            If db.Length <= 1 Then
                MsgBox("No data exists in the .db file")
            Else
                SummaryOfDB.Show()
            End If
        End If
    End Sub


    Private Sub GetNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetNum.Click, BriefSummaryOfDBFileToolStripMenuItem.Click
        If Me.IptBox.SelectedItem Is Nothing Then MsgBox("Please refresh input file list and select an input file") : Exit Sub
        Parameters.filefname = Me.IptBox.SelectedItem.ToString
        Parameters.filename = IO.Path.GetFileNameWithoutExtension(Parameters.InputFolderPath & Parameters.filefname)
        GetEigens()
    End Sub

    Private Sub AboutWaveguideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutWaveguideToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets Parameters.filename to the stem of the chosen output, not the input, so "slab.ovin"
    ''' gives "slab". The flag and the reference file are set before Over is shown modally.
    ''' </summary>
    Private Sub OverlayFieldsOfDifferentStructuresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OLSlctfiles.Click
        Dim ext As String = IO.Path.GetExtension(Parameters.OutputFolderPath & Me.OptBox.SelectedItem.ToString)
        If ext.Equals(".db") Or ext.Equals(".ot") Or ext.Equals(".ly") Then
            MsgBox(" Please do not choose .db or .ot or .ly file to overlay!")
        Else
            Parameters.OLfiles = True
            Parameters.ref_file = Me.OptBox.SelectedItem.ToString
            Parameters.filename = IO.Path.GetFileNameWithoutExtension(Parameters.OutputFolderPath & Parameters.ref_file)
            Over.ShowDialog()
            IP_check()
        End If
    End Sub

    Private Sub DeleteSELECTEDInputFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSELECTEDInputFileToolStripMenuItem.Click
        If Me.IptBox.SelectedItem Is Nothing Then MsgBox("Please refresh input file list and select an input file") : Exit Sub
        ' Deletes the file, then rebuilds the list so the name is not shown after the file is
        ' gone.
        My.Computer.FileSystem.DeleteFile(Parameters.InputFolderPath & Me.IptBox.SelectedItem.ToString)
        RefreshInput()
    End Sub

    Private Sub DeleteSelectedOutputFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSelectedOutputFileToolStripMenuItem.Click
        ' Reruns RefreshOutput afterwards so OptBox matches the folder contents.
        My.Computer.FileSystem.DeleteFile(Parameters.OutputFolderPath & Me.OptBox.SelectedItem.ToString)

        RefreshOutput()
    End Sub

    Private Sub UsersGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        ' Opens the guide document from Parameters.CurrentDir in its associated program.
        System.Diagnostics.Process.Start(Parameters.CurrentDir & "\What's new in waveguide 3.docx")
    End Sub


End Class
