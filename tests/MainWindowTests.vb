Public Class MainWindowTests

    Private Shared Function Names(ByVal box As ListBox) As String()
        Return box.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray
    End Function

    <Fact>
    Public Sub ListsInputsAndTheOutputsOfTheSelectedInput()
        Ui.Install()
        For Each f In {"b.wgi", "a.wgi", "notes.txt"}
            File.WriteAllText(Parameters.InputFolderPath & f, "")
        Next
        For Each f In {"a.db", "a.ly", "b.db", "ab.db"}
            File.WriteAllText(Parameters.OutputFolderPath & f, "")
        Next
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   Assert.Equal({"a.wgi", "b.wgi"}, Names(w.IptBox))
                   Assert.Equal({"a.db", "a.ly"}, Names(w.OptBox).OrderBy(Function(n) n))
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
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   w.DeleteSELECTEDInputFileToolStripMenuItem.PerformClick()
                   Assert.Equal({"b.wgi"}, Names(w.IptBox))
                   Assert.False(File.Exists(Parameters.InputFolderPath & "a.wgi"))
                   Dim gone = w.OptBox.SelectedItem.ToString
                   w.DeleteSelectedOutputFileToolStripMenuItem.PerformClick()
                   Assert.Equal(1, w.OptBox.Items.Count)
                   Assert.DoesNotContain(gone, Names(w.OptBox))
                   Assert.False(File.Exists(Parameters.OutputFolderPath & gone))
                   w.Close()
               End Sub)
    End Sub

End Class
