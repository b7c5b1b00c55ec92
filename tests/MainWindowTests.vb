''' <summary>
''' Drives the main window against files written into the configured input and output folders. The
''' input list holds only .wgi files, in name order. The output list holds the files whose base name
''' equals the selected input's, and it follows the selection. The delete menu items remove both the
''' file and its list entry. With no input, the buttons report through Ui.Messages, in click order.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Gives the text of each item, in list order, so whole lists can be compared with
    ''' Assert.Equal.
    ''' </summary>
    Private Shared Function Names(ByVal box As ListBox) As String()
        Return box.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray
    End Function

    <Fact>
    Public Sub ListsInputsAndTheOutputsOfTheSelectedInput()
        Ui.Install()
        For Each f In {"b.wgi", "a.wgi", "notes.txt"}
            File.WriteAllText(Parameters.InputFolderPath & f, "")
        Next
        ' ab.db begins with "a" but is not listed for a.wgi, which shows the match is on the whole
        ' base name and not on a prefix.
        For Each f In {"a.db", "a.ly", "b.db", "ab.db"}
            File.WriteAllText(Parameters.OutputFolderPath & f, "")
        Next
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   Assert.Equal({"a.wgi", "b.wgi"}, Names(w.IptBox))
                   ' Only the contents of the output list are checked here, not its order, so the
                   ' names are sorted before comparing.
                   Assert.Equal({"a.db", "a.ly"}, Names(w.OptBox).OrderBy(Function(n) n))
                   ' Index 1 is b.wgi, given the name order asserted just above.
                   w.IptBox.SelectedIndex = 1
                   Assert.Equal({"b.db"}, Names(w.OptBox))
                   w.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAFileRemovesItFromItsList()
        Ui.Install()
        For Each f In {"a.wgi", "b.wgi"}
            File.WriteAllText(Parameters.InputFolderPath & f, "")
        Next
        For Each f In {"b.db", "b.ly"}
            File.WriteAllText(Parameters.OutputFolderPath & f, "")
        Next
        ' The program's own paths, resolved as the start script lays them out: a C: link in the
        ' working directory, and C:\waveguide_3 being the install folder.
        Dim inputs = Parameters.InputFolderPath, outputs = Parameters.OutputFolderPath, started = Environment.CurrentDirectory
        Process.Start("ln", "-s " & Root & " " & Path.Combine(Root, "waveguide_3")).WaitForExit()
        Process.Start("ln", "-s " & Root & " " & Path.Combine(Root, "C:")).WaitForExit()
        Environment.CurrentDirectory = Root
        Parameters.InputFolderPath = "C:\waveguide_3\work\Input\"
        Parameters.OutputFolderPath = "C:\waveguide_3\work\Output\"
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   ' a.wgi is the item deleted, so the first input is selected when the window
                   ' opens.
                   w.DeleteSELECTEDInputFileToolStripMenuItem.PerformClick()
                   Assert.Equal({"b.wgi"}, Names(w.IptBox))
                   ' The check goes through the saved path, so the delete made through the C:\
                   ' path must have reached the same file.
                   Assert.False(File.Exists(inputs & "a.wgi"))
                   ' After the input is deleted an output of b.wgi is selected; the test reads
                   ' whichever one it is, b.db or b.ly.
                   Dim gone = w.OptBox.SelectedItem.ToString
                   w.DeleteSelectedOutputFileToolStripMenuItem.PerformClick()
                   Assert.Equal(1, w.OptBox.Items.Count)
                   Assert.DoesNotContain(gone, Names(w.OptBox))
                   Assert.False(File.Exists(outputs & gone))
                   w.Close()
               End Sub)
        ' Later tests resolve paths from the original working directory.
        Environment.CurrentDirectory = started
    End Sub

    <Fact>
    Public Sub WithNoInputFileTheButtonsAskForOne()
        Ui.Install()
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.RfrOpt.PerformClick()
                   w.eval.PerformClick()
                   ' The cursor must be back at Default even though eval stops early for lack of
                   ' an input.
                   Assert.Equal(Cursors.Default, w.Cursor)
                   w.OVLP.PerformClick()
                   w.GetNum.PerformClick()
                   w.Close()
               End Sub)
        ' The four clicks give three messages, in the order the clicks were made.
        Assert.Equal({"Please refresh input file list and select an input file", "Please select the .ovin file for overlap integral!",
                      "Please refresh input file list and select an input file"}, Ui.Messages)
    End Sub

End Class
