''' <summary>Overlap Integral: the Over dialog, then the solver's OVERLAP run from the main window.</summary>
Public Class OverlapTests

    <Fact>
    Public Sub OverlapOfTheReferenceWithItselfAndAnotherStructure()
        ' wide.wgi is slab.wgi with the TL=1 layer doubled to TL=2, so its mode differs and its
        ' overlap with slab must fall below 1.
        Ui.Install("slab.wgi")
        File.WriteAllText(Parameters.InputFolderPath & "wide.wgi", File.ReadAllText(Parameters.InputFolderPath & "slab.wgi").Replace("NREAL=3.6 NLOSS=0 TL=1", "NREAL=3.6 NLOSS=0 TL=2"))
        Dim listed As String() = Nothing
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   ' Both inputs are evaluated, wide first, so both .ovin files exist and slab's
                   ' outputs are the ones listed afterwards.
                   w.IptBox.SelectedItem = "wide.wgi"
                   w.eval.PerformClick()
                   w.IptBox.SelectedItem = "slab.wgi"
                   w.eval.PerformClick()
                   ' OVLP needs a selected .ovin, which becomes the dialog's reference (asserted
                   ' in the handler).
                   w.OptBox.SelectedItem = "slab.ovin"
                   Ui.WhenOpen("Overlap", Sub(f)
                                              Dim over = CType(f, Over)
                                              Assert.Equal("slab.ovin", over.RefText.Text)
                                              ' Adding the reference itself and wide.ovin gives
                                              ' two entries, and each entry gives one data line of
                                              ' slab.ovp.
                                              For Each name In {"slab.ovin", "wide.ovin"}
                                                  over.FromBox.SelectedItem = name
                                                  over.add.PerformClick()
                                              Next
                                              over.Action.PerformClick()
                                          End Sub)
                   w.OVLP.PerformClick()
                   ' The list is captured here and checked after Ui.Run returns, because the
                   ' second overlap below changes the selection.
                   listed = w.OptBox.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray
                   ' Item 0 is the newest log entry.
                   Assert.StartsWith("OVERLAP of slab.wgi", w.LogBox.Items(0).ToString)
                   ' A second overlap in the session is named after the input then selected.
                   w.IptBox.SelectedItem = "wide.wgi"
                   w.OptBox.SelectedItem = "wide.ovin"
                   Ui.WhenOpen("Overlap", Sub(f)
                                              Dim over = CType(f, Over)
                                              over.FromBox.SelectedItem = "slab.ovin"
                                              over.add.PerformClick()
                                              over.Action.PerformClick()
                                          End Sub)
                   w.OVLP.PerformClick()
                   Assert.Contains("wide.ovp", w.OptBox.Items.Cast(Of Object).Select(Function(i) i.ToString))
                   w.Close()
               End Sub)
        Assert.Contains("slab.ovp", listed)
        ' Skips the header line and parses the last tab-separated field with the invariant
        ' culture, so the test does not depend on the machine's decimal separator.
        Dim values = File.ReadAllLines(Parameters.OutputFolderPath & "slab.ovp").Skip(1).Select(Function(l) Double.Parse(l.Split(vbTab).Last, Globalization.CultureInfo.InvariantCulture)).ToArray
        Assert.Equal(2, values.Length)
        ' The reference overlapped with itself must give 1 to four decimal places.
        Assert.Equal(1.0, values(0), 4)
        ' A structure with a different core must give an overlap strictly between full and none.
        Assert.InRange(values(1), 0.01, 0.99)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub OverChecksTheChosenFiles()
        Ui.Install()
        ' The files are empty: only their names matter to the checks in the dialog.
        File.WriteAllText(Parameters.InputFolderPath & "slab.wgi", "")
        File.WriteAllText(Parameters.OutputFolderPath & "slab.db", "")
        File.WriteAllText(Parameters.OutputFolderPath & "slab.ovin", "")
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   ' With a .db selected, the menu item refuses and shows the .ovin message.
                   w.OptBox.SelectedItem = "slab.db"
                   w.CalculateOverlapIntegralToolStripMenuItem.PerformClick()
                   w.OptBox.SelectedItem = "slab.ovin"
                   Ui.WhenOpen("Overlap", Sub(f)
                                              Dim over = CType(f, Over)
                                              ' Action with an empty list, then remove with an
                                              ' empty list; these give the second and third
                                              ' messages.
                                              over.Action.PerformClick()
                                              over.remove.PerformClick()
                                              over.FromBox.SelectedIndex = 0
                                              ' The "no more than 7" message comes after the
                                              ' remove message, so Action below raises it, not
                                              ' these adds.
                                              For i = 1 To 8
                                                  over.add.PerformClick()
                                              Next
                                              ' Nothing is chosen in the right-hand box, so this
                                              ' remove only reports.
                                              over.remove.PerformClick()
                                              over.Action.PerformClick()
                                              ' Cancel closes the dialog. StartOVLP stays false
                                              ' (asserted below), so no overlap run starts.
                                              over.Cancel.PerformClick()
                                          End Sub)
                   w.CalculateOverlapIntegralToolStripMenuItem1.PerformClick()
                   w.Close()
               End Sub)
        Assert.Equal({"Please select the .ovin file for overlap integral!", "You must select at least one file!",
                      "Please add a file from the box on the left first!", "Please select a file from the box on the right to remove!",
                      "Please add no more than 7 files!"}, Ui.Messages)
        Assert.False(Parameters.StartOVLP)
    End Sub

End Class
