' Draws tab-separated output data as ZedGraph curves on this form and keeps a bitmap of the result
' so it can be saved as an image file. Plot_Load picks one of three drawing modes from shared
' flags: one pane per Y column, all Y columns on one pane, or one Y column taken from several
' files. Each mode reads the file from OutputFolderPath and calls GetBegin and GetEnd to find the
' row range of each requested block. Where the overlay flag is set, it also adds a refractive
' index curve from the matching ".ip" file on the Y2 axis. Each mode ends by storing the drawn
' image in plotgraphs, which save_Click writes out in the format chosen in the dialog.
Imports ZedGraph
Imports System.IO

Public Class Plot

    ''' <summary>
    ''' Snapshot of the most recently drawn pane or master pane. Every drawing method overwrites it,
    ''' and save_Click reads it.
    ''' </summary>
    Dim plotgraphs As System.Drawing.Bitmap

#Region "GetBlockParameters"

    ''' <summary>
    ''' Returns, for each block number in blknum, the index of that block's header line in the file.
    ''' A header line is one whose first tab field, after trimming leading spaces, starts with a
    ''' character strictly between "A" and "z". Headers are counted from 0. If a block number is
    ''' never reached, its entry stays 0.
    ''' </summary>
    Function GetBegin(ByVal blknum() As Integer, ByVal flnm As String) As Integer()

        Dim strarr1 As String, tmp As Integer
        Dim strarr() As String
        Dim btmp1() As Integer
        Dim rowcnt, c, j As Integer

        strarr = File.ReadAllLines(OutputFolderPath & flnm)

        ReDim btmp1(blknum.GetUpperBound(0))

        j = 0
        rowcnt = -1
        c = 0
        For Each tmp In blknum
            For Each strarr1 In strarr
                Select Case True
                    ' The comparison is strict, so lines starting with "A" or "z" are not headers.
                    ' Characters that fall between "Z" and "a", such as "_", do count as headers.
                    Case LTrim(strarr1.Split(vbTab)(0))(0) > "A"c And LTrim(strarr1.Split(vbTab)(0))(0) < "z"c
                        rowcnt = rowcnt + 1
                        If rowcnt = tmp Then
                            btmp1(j) = c
                            j = j + 1
                            c = 0
                            rowcnt = -1
                            Exit For
                        End If
                End Select
                c = c + 1
            Next
        Next
        Return btmp1
    End Function

    Function GetEnd(ByVal blknum() As Integer, ByVal flnm As String) As Integer()

        Dim strarr1 As String, tmp As Integer
        Dim strarr() As String
        Dim btmp2() As Integer
        Dim rowcnt, j, c As Integer

        strarr = File.ReadAllLines(OutputFolderPath & flnm)

        ReDim btmp2(blknum.GetUpperBound(0))
        j = 0
        rowcnt = -1
        c = 0
        For Each tmp In blknum
            For Each strarr1 In strarr
                Select Case True
                    Case LTrim(strarr1.Split(vbTab)(0))(0) > "A"c And LTrim(strarr1.Split(vbTab)(0))(0) < "z"c
                        rowcnt = rowcnt + 1
                        If rowcnt = tmp + 1 Then
                            btmp2(j) = c
                            j = j + 1
                            c = 0
                            rowcnt = -1
                            Exit For
                        End If
                End Select
                c = c + 1
            Next
        Next
        Return btmp2
    End Function

#End Region

#Region "Generate plot in a pane"
    Private Sub OverLayIP(ByVal zpane As GraphPane, ByVal i As Integer, ByVal filenm As String)

        Dim strarr() As String
        Dim list1 As New PointPairList
        Dim k As Integer
        Dim loc0 As Double
        Dim ipline As LineItem = Nothing

        strarr = File.ReadAllLines(OutputFolderPath & filenm & ".ip")
        loc0 = Double.Parse(strarr(2).Split(vbTab)(0))

        For k = 1 To strarr.GetUpperBound(0)
            If Not strarr(k).Equals("End of file") Then
                list1.Add(Double.Parse(strarr(k).Split(vbTab)(0)) - loc0, Double.Parse(strarr(k).Split(vbTab)(1)))
            End If
        Next

        ipline = zpane.AddCurve("Index Profile" & (i + 1).ToString, list1, Color.Gray, SymbolType.None)
        ipline.Line.Style = Drawing2D.DashStyle.DashDot
        ipline.Line.Width = 1
        ipline.IsY2Axis = True
        zpane.Y2Axis.IsVisible = True
        zpane.YAxis.MajorTic.IsOpposite = False
        zpane.YAxis.MinorTic.IsOpposite = False
        If IPTaxisTitle Then
            zpane.Y2Axis.Title.Text = "Refractive Index"
            zpane.Y2Axis.Title.IsVisible = True
        End If

    End Sub

    ''' <summary>
    ''' Builds one GraphPane per entry of yids and adds each to the cleared master pane. Pane i
    ''' plots column yids(i) against column xid, using the rows of block bn(i). For that reason bn
    ''' needs at least as many entries as yids.
    ''' </summary>
    Private Sub GeneratePlot(ByVal bn() As Integer, ByVal xid As Integer, ByVal yids() As Integer, ByVal zgc As ZedGraphControl, ByVal plotf As String)

        Dim strarr(), strarr1(), strarr2() As String
        Dim filename As String
        Dim list As PointPairList
        Dim tmline As LineItem = Nothing
        Dim i, j As Integer
        Dim z As ColorSymbolRotator

        filename = System.IO.Path.GetFileNameWithoutExtension(OutputFolderPath & plotf)
        strarr = File.ReadAllLines(OutputFolderPath & plotf)

        'Set the master pane (this cleaning the pane )
        Dim masterPane As MasterPane = zgc.MasterPane

        zgc.IsShowPointValues = True

        ' Set the masterpane title
        masterPane.Title.Text = Ptitle
        masterPane.Title.IsVisible = True

        ' Remove all GraphPanes, this would avoid plotting the data repeatedly
        masterPane.PaneList.Clear()

        ' Disable the default masterpane legend
        masterPane.Legend.IsVisible = False

        ' Set the margins and gap for the master pane
        masterPane.Margin.All = 10


        ' A single rotator is shared by all panes, so each successive pane's curve gets the next
        ' color and symbol instead of restarting.
        z = New ColorSymbolRotator

        For i = 0 To yids.GetUpperBound(0)

            'Creates a PointPairList list 
            list = New PointPairList

            j = 0
            strarr1 = strarr(0).Split(vbTab)

            Dim myPane As GraphPane
            If Not IPTYAxis Then
                myPane = New GraphPane(New Rectangle(10, 10, 10, 10), "Plot #" & (i + 1).ToString, xaxis, strarr1(yids(i)))
            Else
                myPane = New GraphPane(New Rectangle(10, 10, 10, 10), "Plot #" & (i + 1).ToString, xaxis, yaxes(i))
            End If

            ' Each For bound is evaluated once, but each call re-reads the file and locates every
            ' block; only entry i is used.
            For j = GetBegin(bn, plotf)(i) + 1 To (GetEnd(bn, plotf)(i) - 1)
                strarr2 = strarr(j).Split(vbTab)
                ' The tag "x,y" is what the control shows on hover, since IsShowPointValues was
                ' set above.
                list.Add(Double.Parse(strarr2(xid)), Double.Parse(strarr2(yids(i))), strarr2(xid) & "," & strarr2(yids(i)))
            Next j

            tmline = Nothing

            ' The legend comes from the column name plus the pane number, or from legends(i) when
            ' IPTLegends is set. RMSYM drops the point symbols. Each of the four flag combinations
            ' is covered, so tmline is always assigned before its width is set.
            If Not IPTLegends And Not RMSYM Then
                tmline = myPane.AddCurve(strarr1(yids(i)) & (i + 1).ToString, list, z.NextColor, z.NextSymbol)
            ElseIf Not IPTLegends And RMSYM Then
                tmline = myPane.AddCurve(strarr1(yids(i)) & (i + 1).ToString, list, z.NextColor, SymbolType.None)
            ElseIf IPTLegends And Not RMSYM Then
                tmline = myPane.AddCurve(legends(i), list, z.NextColor, z.NextSymbol)
            ElseIf IPTLegends And RMSYM Then
                tmline = myPane.AddCurve(legends(i), list, z.NextColor, SymbolType.None)
            End If
            tmline.Line.Width = 2
            myPane.Y2Axis.MajorTic.IsOpposite = False
            myPane.Y2Axis.MinorTic.IsOpposite = False
            masterPane.Add(myPane)

            If OLIP Then
                OverLayIP(myPane, i, filename)
            End If

        Next i

        ' Tell ZedGraph to refigure the axes since the data have changed     
        Using g As Graphics = CreateGraphics()
            ' SquareColPreferred arranges the panes in a near-square grid. It needs a Graphics
            ' object from this form to measure the layout.
            masterPane.SetLayout(g, PaneLayout.SquareColPreferred)
        End Using

        zgc.AxisChange()
        ' The image is taken after AxisChange so the saved bitmap has the recalculated axis
        ' ranges.
        plotgraphs = masterPane.GetImage

    End Sub

    ''' <summary>
    ''' Draws every entry of yids as a curve on the control's single GraphPane. Curve i uses the
    ''' rows of block bn(i). The Y axis title comes from the first Y column or from yaxes(0).
    ''' </summary>
    Private Sub OverLayPlots(ByVal bn() As Integer, ByVal xid As Integer, ByVal yids() As Integer, ByVal zgc As ZedGraphControl, ByVal plotf As String)


        Dim strarr(), strarr1(), strarr2() As String, filename As String
        Dim strarrr As String
        Dim myPane As GraphPane
        Dim z As ColorSymbolRotator
        Dim list As PointPairList
        Dim i, j As Integer
        Dim tmline As LineItem = Nothing

        filename = System.IO.Path.GetFileNameWithoutExtension(OutputFolderPath & plotf)
        ' Lines are read from the shared plotfile, while block ranges below are found in plotf.
        ' Plot_Load passes plotfile as plotf, so here both refer to the same file.
        strarr = File.ReadAllLines(OutputFolderPath & plotfile)
        strarrr = strarr(0)
        strarr1 = strarrr.Split(vbTab)

        myPane = zgc.GraphPane

        zgc.IsShowPointValues = True
        myPane.Title.Text = Ptitle
        myPane.XAxis.Title.Text = xaxis
        If Not IPTYAxis Then
            myPane.YAxis.Title.Text = strarr1(yids(0))
        Else
            myPane.YAxis.Title.Text = yaxes(0)
        End If

        z = New ColorSymbolRotator

        For i = 0 To yids.GetUpperBound(0)
            list = New PointPairList
            For j = GetBegin(bn, plotf)(i) + 1 To (GetEnd(bn, plotf)(i) - 1)
                strarr2 = strarr(j).Split(vbTab)
                list.Add(Double.Parse(strarr2(xid)), Double.Parse(strarr2(yids(i))), strarr2(xid) & "," & strarr2(yids(i)))
            Next j
            tmline = Nothing

            If Not IPTLegends And Not RMSYM Then
                tmline = myPane.AddCurve(strarr1(yids(i)) & (i + 1).ToString, list, z.NextColor, z.NextSymbol)
            ElseIf Not IPTLegends And RMSYM Then
                tmline = myPane.AddCurve(strarr1(yids(i)) & (i + 1).ToString, list, z.NextColor, SymbolType.None)
            ElseIf IPTLegends And Not RMSYM Then
                tmline = myPane.AddCurve(legends(i), list, z.NextColor, z.NextSymbol)
            ElseIf IPTLegends And RMSYM Then
                tmline = myPane.AddCurve(legends(i), list, z.NextColor, SymbolType.None)
            End If

            tmline.Line.Width = 2
        Next i

        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False

        If OLIP Then
            ' After the For loop, i is one past the last index. Example: with two Y columns, i is
            ' 2, so the profile is labeled "Index Profile3".
            OverLayIP(myPane, i, filename)
        End If

        zgc.AxisChange()
        plotgraphs = myPane.GetImage
    End Sub

    ''' <summary>
    ''' Overlays one data column, yids, from several files on a single pane. Each file uses the rows
    ''' of block bn(0) only.
    ''' </summary>
    Private Sub OVL_files(ByVal bn() As Integer, ByVal xid As Integer, ByVal yids As Integer, ByVal zgc As ZedGraphControl, ByVal ovlfiles() As String)

        Dim strarr(), strarr1(), strarr2() As String
        Dim strarrr As String
        Dim myPane As GraphPane
        Dim list As PointPairList
        Dim i, j As Integer
        Dim tmline As LineItem = Nothing
        Dim z As ColorSymbolRotator
        Dim oz As ColorSymbolRotator
        Dim strarriparr() As String, filenameip As String
        Dim listip As PointPairList
        Dim tmlineip As LineItem = Nothing
        Dim loc0 As Double

        strarr = File.ReadAllLines(OutputFolderPath & ovlfiles(0))
        strarrr = strarr(0)
        ' The header names come from the first file only. They are kept for titles and legends
        ' even after strarr is reused for later files.
        strarr1 = strarrr.Split(vbTab)

        myPane = zgc.GraphPane

        zgc.IsShowPointValues = True
        myPane.Title.Text = Ptitle
        myPane.XAxis.Title.Text = xaxis
        If Not IPTYAxis Then
            myPane.YAxis.Title.Text = strarr1(yids)
        Else
            myPane.YAxis.Title.Text = yaxes(0)
        End If

        z = New ColorSymbolRotator
        ' A second rotator gives the index profile curves their own color sequence, independent of
        ' the data curves.
        oz = New ColorSymbolRotator

        i = 0
        ' The loop stops at the first Nothing or empty entry. Comparing a string to Nothing with =
        ' treats Nothing as "", so the array needs such an entry after the last file name.
        Do While Not ovlfiles(i) = Nothing
            list = New PointPairList

            strarr = File.ReadAllLines(OutputFolderPath & ovlfiles(i))

            For j = GetBegin(bn, ovlfiles(i))(0) + 1 To (GetEnd(bn, ovlfiles(i))(0) - 1)
                strarr2 = strarr(j).Split(vbTab)
                list.Add(Double.Parse(strarr2(xid)), Double.Parse(strarr2(yids)), strarr2(xid) & "," & strarr2(yids))
            Next j

            tmline = Nothing

            If Not IPTLegends And Not RMSYM Then
                tmline = myPane.AddCurve(strarr1(yids) & (i + 1).ToString, list, z.NextColor, z.NextSymbol)
            ElseIf Not IPTLegends And RMSYM Then
                tmline = myPane.AddCurve(strarr1(yids) & (i + 1).ToString, list, z.NextColor, SymbolType.None)
            ElseIf IPTLegends And Not RMSYM Then
                tmline = myPane.AddCurve(legends(i), list, z.NextColor, z.NextSymbol)
            ElseIf IPTLegends And RMSYM Then
                tmline = myPane.AddCurve(legends(i), list, z.NextColor, SymbolType.None)
            End If

            tmline.Line.Width = 2

            If OLIP Then
                filenameip = System.IO.Path.GetFileNameWithoutExtension(OutputFolderPath & ovlfiles(i))
                strarriparr = File.ReadAllLines(OutputFolderPath & filenameip & ".ip")
                listip = New PointPairList
                ' This repeats OverLayIP's shift and skip rules. The differences are the legend,
                ' taken from IPlegends(i), and the color, taken from oz.
                loc0 = Double.Parse(strarriparr(2).Split(vbTab)(0))

                For j = 1 To strarriparr.GetUpperBound(0)
                    If Not strarriparr(j).Equals("End of file") Then
                        strarr2 = strarriparr(j).Split(vbTab)
                        listip.Add(Double.Parse(strarr2(0)) - loc0, Double.Parse(strarr2(1)))
                    End If
                Next

                tmlineip = myPane.AddCurve(IPlegends(i), listip, oz.NextColor, SymbolType.None)
                tmlineip.Line.Style = Drawing2D.DashStyle.DashDot
                tmlineip.Line.Width = 1
                tmlineip.IsY2Axis = True
                myPane.Y2Axis.IsVisible = True
                myPane.YAxis.MajorTic.IsOpposite = False
                myPane.YAxis.MinorTic.IsOpposite = False
                If IPTaxisTitle Then
                    myPane.Y2Axis.Title.Text = "Refractive Index"
                    myPane.Y2Axis.Title.IsVisible = True
                End If
            End If

            i = i + 1
        Loop

        ' Clearing the shared list empties the array that Plot_Load passed in as ovlfiles, so the
        ' next overlay starts from an empty list.
        Array.Clear(overlay_files, 0, overlay_files.Length)
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        zgc.AxisChange()
        plotgraphs = myPane.GetImage

    End Sub
#End Region

    ''' <summary>
    ''' Chooses the drawing mode from the shared flags. The file overlay mode takes only the first
    ''' selected Y column.
    ''' </summary>
    Private Sub Plot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If OLfiles = False Then
            If OLAll = False Then
                GeneratePlot(block, x_index, y_idx, WGgraph, plotfile)
            Else
                OverLayPlots(block, x_index, y_idx, WGgraph, plotfile)
            End If
        ElseIf OLfiles = True Then
            OVL_files(block, x_index, y_idx(0), WGgraph, overlay_files)
            ' After a file overlay, the Over form is closed and OLfiles is reset, so the next plot
            ' uses one of the single-file modes.
            My.Forms.Over.Close()
            OLfiles = False
        End If

    End Sub
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Dim myStream As FileStream
        SaveFileDialog1.Filter = "JPeg Image|*.jpg|Bitmap Image|*.bmp|Gif Image|*.gif|Png Image|*.png"
        SaveFileDialog1.Title = "Save an Image File"
        SaveFileDialog1.InitialDirectory = CurrentDir & "\work\output\"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        If Not SaveFileDialog1.FileName = "" Then

            myStream = SaveFileDialog1.OpenFile()
            ' FilterIndex is 1-based and follows the order of the filter string above, from JPeg
            ' (1) to Png (4).
            Select Case SaveFileDialog1.FilterIndex
                Case 1
                    plotgraphs.Save(myStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                Case 2
                    plotgraphs.Save(myStream, System.Drawing.Imaging.ImageFormat.Bmp)
                Case 3
                    plotgraphs.Save(myStream, System.Drawing.Imaging.ImageFormat.Gif)
                Case 4
                    plotgraphs.Save(myStream, System.Drawing.Imaging.ImageFormat.Png)

            End Select
            ' The stream from OpenFile is closed once the selected format has been written.
            myStream.Close()
        End If
    End Sub


    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click
        Me.Close()
    End Sub

End Class
