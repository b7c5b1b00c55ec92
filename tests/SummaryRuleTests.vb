''' <summary>The rules of SummaryOfDB.getdatatable and MainUI.CheckGAMinDB on written .db files.</summary>
Public Class SummaryRuleTests

    ''' <summary>
    ''' Each row's spaces become tabs and a trailing tab is appended, so "QZMR KM GAMMA" is written
    ''' as "QZMR\tKM\tGAMMA\t". Setting Parameters.filename to "t" makes the code under test read
    ''' this t.db.
    ''' </summary>
    Private Shared Sub WriteDb(ByVal ParamArray rows() As String)
        Parameters.filename = "t"
        File.WriteAllLines(Parameters.OutputFolderPath & "t.db", rows.Select(Function(r) r.Replace(" ", vbTab) & vbTab))
    End Sub

    ''' <summary>
    ''' Joins each row's items with spaces, so a whole table can be compared as one string array.
    ''' </summary>
    Private Shared Function Table(ByVal t As Data.DataTable) As String()
        Return t.Rows.Cast(Of Data.DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray
    End Function

    <Fact>
    Public Sub SummaryDropsUnconvergedPointsAndKeepsTheFirstLineOfEachMode()
        Ui.Install()
        ' Rows 1, 2 and 5 are the same KM 0 mode and must yield one entry, numbered 1. The third
        ' row (IT 9, zeros elsewhere) must not appear. The KM 1 mode is the fourth data row but
        ' must be numbered 3.
        WriteDb("QZMR KM IT WZR WZI QZR QZI GAMMA",
                "13 0 20 3.58 0 12.8 0 0.95",
                "12.9 0 21 3.58 0 12.8 0 0.95",
                "12.8 0 9 0 0 0 0 0",
                "12.1 1 22 3.49 0 12.2 0 0.81",
                "12 0 23 3.58 0 12.8 0 0.95")
        Dim t = New SummaryOfDB().getdatatable()
        ' QZMR, KM and IT are left out, and so are WZI and QZI when they are all zero.
        Assert.Equal({"WZR", "QZR", "GAMMA", "Line of First Occurence in .db file"}, t.Columns.Cast(Of Data.DataColumn).Select(Function(c) c.ColumnName))
        Assert.Equal({"3.58 12.8 0.95 1", "3.49 12.2 0.81 3"}, Table(t))
    End Sub

    <Fact>
    Public Sub SummaryKeepsTheImaginaryPartsOfALossyMode()
        Ui.Install()
        ' With nonzero imaginary parts, WZI and QZI are kept and WVL comes first. The two rows
        ' differ in value, so both stay, numbered 1 and 2.
        WriteDb("WVL QZMR KM IT WZR WZI QZR QZI GAMMA",
                "0.8 13 0 20 3.58 -1E-05 12.8 -7E-05 0.95",
                "0.9 13 0 20 3.57 -2E-05 12.7 -8E-05 0.94")
        Dim t = New SummaryOfDB().getdatatable()
        Assert.Equal({"0.8 3.58 -1E-05 12.8 -7E-05 0.95 1", "0.9 3.57 -2E-05 12.7 -8E-05 0.94 2"}, Table(t))
    End Sub

    <Fact>
    Public Sub CheckGAMinDBFindsZeroGammaAndAMissingGammaColumn()
        Ui.Install()
        File.WriteAllText(Parameters.InputFolderPath & "t.wgi", "")
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   ' CheckGAMinDB must be True only when some GAMMA is zero.
                   WriteDb("QZMR KM GAMMA", "13 0 0.9", "12 1 0.8")
                   Assert.False(w.CheckGAMinDB)
                   WriteDb("QZMR KM GAMMA", "13 0 0.9", "12 1 0")
                   Assert.True(w.CheckGAMinDB)
                   ' Without a GAMMA column, the check is False and Parameters.GAMcheck (set True
                   ' by Install) turns False. A later file that has GAMMA sets it back to True.
                   WriteDb("QZMR KM WZR", "13 0 3.5")
                   Assert.False(w.CheckGAMinDB)
                   Assert.False(Parameters.GAMcheck)
                   WriteDb("QZMR KM GAMMA", "13 0 0.9")
                   Assert.False(w.CheckGAMinDB)
                   Assert.True(Parameters.GAMcheck)
                   w.Close()
               End Sub)
        ' Across the four checks, exactly one message box must appear.
        Assert.Equal({"Please set GAMMAO = 1 for screening nonconverged data"}, Ui.Messages)
    End Sub

End Class
