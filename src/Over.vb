Imports System.IO

Public Class Over
    ''' <summary>
    ''' Set from filefname each time the dialog loads, so it names the input selected then;
    ''' "run1.wgi" gives "run1". This field, not Parameters.filename, is used below.
    ''' </summary>
    Dim filename As String

    Private Sub Overlap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        filename = Path.GetFileNameWithoutExtension(InputFolderPath & filefname)
        FromBox.Items.Clear()
        ToBox.Items.Clear()

        RefText.Text = ref_file                    'Reference file that will loaded into overlap data file

        If OLfiles = True Then
            Me.Text = "Overlay fields of different structures"
            Action.Text = " Overlay fields"
            ' Slot 0 always holds the reference; the chosen files fill slots 1 to 4.
            overlay_files(0) = ref_file
            plotfile = ref_file
        End If

        'Filter only the files of the selected type
        Dim ext As String = Path.GetExtension(OutputFolderPath & ref_file)
        ' A reference without extension gives the mask "*", which lists every file.
        Dim fileMask As String = "*" & ext

        Dim d As New DirectoryInfo(OutputFolderPath)       'Look for files of the selected type in the Output folder
        Dim fis As FileInfo() = d.GetFiles(fileMask)       'Filter only the files of the selected type                                             
        Dim fi As FileInfo

        For Each fi In fis                         'Display all the output files within the \Output directory
            FromBox.Items.Add(fi.Name)
        Next

    End Sub
    ''' <summary>
    ''' Sixteen slots: nine header lines (0 to 8) plus at most seven files (9 to 15), hence the
    ''' limit of seven.
    ''' </summary>
    Dim lines(15) As String
    Private Sub add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add.Click
        If FromBox.SelectedIndex < 0 Then
            MsgBox("Please select a file from the box on the left to add!")
        Else
            ' The same file can be added more than once; each copy becomes its own entry.
            ToBox.Items.Add(FromBox.SelectedItem)
        End If
    End Sub
    Private Sub remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remove.Click
        If ToBox.Items.Count = 0 Then
            MsgBox("Please add a file from the box on the left first!")
        Else
            If ToBox.SelectedIndex < 0 Then
                MsgBox("Please select a file from the box on the right to remove!")
            Else
                ToBox.Items.Remove(ToBox.SelectedItem)
            End If
        End If
    End Sub

    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Action.Click
        ' Overlap mode is checked first; with neither flag set the button does nothing.
        If OverlapCheck = True Then
            If ToBox.Items.Count = 0 Then
                MsgBox("You must select at least one file!")
                Exit Sub
            Else
                If ToBox.Items.Count >= 8 Then
                    MsgBox("Please add no more than 7 files!")
                    Exit Sub
                Else

                    Me.Cursor = Cursors.WaitCursor

                    lines(0) = cfgLine1
                    lines(1) = cfgLine2
                    lines(2) = cfgLine3
                    lines(3) = "ON"
                    lines(4) = InputFolderPath & filename & ".wgi"
                    lines(5) = OutputFolderPath & filename
                    lines(6) = "AUTO"
                    lines(7) = "OVERLAP"
                    lines(8) = OutputFolderPath & RefText.Text                     'Reference file

                    Dim i As Integer = 9
                    For Each Item In ToBox.Items                                   'Overlap files
                        ' The list text is joined straight onto the Output folder path, so it must
                        ' be a bare file name.
                        lines(i) = OutputFolderPath & Item.ToString
                        i = i + 1
                    Next
                    ' Replaces the whole configuration file; slots left unset are written as empty
                    ' lines.
                    File.WriteAllLines(cfgpath, lines)                           'Write to the configuration file

                    ' Only sets the flag; this form does not start the solver itself.
                    StartOVLP = True                                               'Start the overlap calculation
                    Me.Cursor = Cursors.Default                                    'Set cursor back to default
                    Me.Close()
                End If
            End If
        ElseIf OLfiles = True Then
            If ToBox.Items.Count = 0 Then
                MsgBox("You must select at least one file!")
                Exit Sub
            End If
            ' The reference plus four files fill slots 0 to 4.
            If ToBox.Items.Count >= 5 Then
                MsgBox("Please add no more than four files!")
                Exit Sub
            End If
            For i = 0 To ToBox.Items.Count - 1
                overlay_files(i + 1) = ToBox.Items(i).ToString                             'Overlay files
            Next
            CreatePlot.Show()
        End If
    End Sub

End Class
