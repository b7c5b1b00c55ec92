Imports System.IO

''' <summary>
''' Lets the user pick blocks, Y columns, the X column, titles and display options for the file
''' in Parameters.plotfile, fills the shared plot settings and opens a Plot window.
''' </summary>
Public Class CreatePlot

    Private Sub CreatePlot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lines() As String
        Dim headers As New List(Of String)
        Dim first As String
        Dim k As Integer

        lines = File.ReadAllLines(OutputFolderPath & plotfile)

        ' Same header rule as Plot.GetBegin: the first field starts with a character between "A"
        ' and "z" (both excluded). Block k runs from header k to header k + 1, so the last header
        ' (the "End of file" line) starts no block.
        For Each line As String In lines
            first = LTrim(line.Split(vbTab)(0))
            If first(0) > "A"c AndAlso first(0) < "z"c Then
                headers.Add(line)
            End If
        Next

        BlockList.Items.Clear()
        For k = 0 To headers.Count - 2
            BlockList.Items.Add("Block " & (k + 1).ToString & ": " & headers(k).Replace(vbTab, "  "))
        Next

        ' Column titles come from the first line of the file, as in Plot.
        YList.Items.Clear()
        XCombo.Items.Clear()
        If lines.Length > 0 Then
            For Each col As String In lines(0).Split(vbTab)
                YList.Items.Add(col)
                XCombo.Items.Add(col)
            Next
        End If
        If XCombo.Items.Count > 0 Then
            XCombo.SelectedIndex = 0
            XaxisText.Text = XCombo.Items(0).ToString
        End If
        TitleText.Text = plotfile

        ' The index profile can only be overlaid when a .ip file has been generated.
        OLIPCheck.Checked = False
        OLIPCheck.Enabled = IPgenerated
    End Sub

    Private Sub PlotBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotBtn.Click
        Dim n, i As Integer

        If BlockList.CheckedIndices.Count = 0 Or YList.CheckedIndices.Count = 0 Then
            MsgBox("Please choose at least one block and one Y column to plot!")
            Exit Sub
        End If

        ' Every chosen block is paired with every chosen column; pair i becomes pane/curve i.
        n = BlockList.CheckedIndices.Count * YList.CheckedIndices.Count
        ReDim Parameters.block(n - 1)
        ReDim Parameters.y_idx(n - 1)
        i = 0
        For Each b As Integer In BlockList.CheckedIndices
            For Each c As Integer In YList.CheckedIndices
                Parameters.block(i) = b
                Parameters.y_idx(i) = c
                i = i + 1
            Next
        Next

        x_index = XCombo.SelectedIndex
        OLAll = OLAllCheck.Checked
        OLIP = OLIPCheck.Checked
        RMSYM = RMSYMCheck.Checked
        IPTYAxis = IPTYAxisCheck.Checked
        IPTLegends = IPTLegendsCheck.Checked
        IPTaxisTitle = IPTaxisTitleCheck.Checked
        Ptitle = TitleText.Text
        xaxis = XaxisText.Text

        Dim graph As New Plot
        graph.Show()
        Me.Close()
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

End Class
