' Builds a summary table from the solver's tab-separated .db output and shows it in the grid when
' the load-time check sets Parameters.GAMcheck. getdatatable keeps the header and every row with a
' nonzero gamma, drops identical lines, and removes the KM, QZMR and IT columns, plus WZI and QZI
' when the first data row has zero WZI. It then merges rows equal in every kept column and tags
' each row with the index of the first line sharing its WZR text.
Imports System.IO


Public Class SummaryOfDB

    Private Sub EigenValues_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The check must run first because it sets Parameters.GAMcheck; when that is False the
        ' grid stays empty.
        MainUI.CheckGAMinDB()

        If Not Parameters.GAMcheck Then

            Return

        End If

        DataGridView1.DataSource = getdatatable()

    End Sub


    Public Function getdatatable() As DataTable

        Dim dt As DataTable 'new datatable

        dt = New DataTable()

        Dim column As DataColumn


        Dim mylist As New List(Of String)

        ' The path is joined by plain concatenation, so OutputFolderPath must end with a
        ' separator.
        Dim dblines() As String = File.ReadAllLines(Parameters.OutputFolderPath + Parameters.filename + ".db")


        Dim qzmr, kmu, iterations, wzi, qzi, wzr, gammal As Integer
        Dim wzrcolumn As Integer


        ' -1 marks a header name not found; the gamma and WZI lookups index with these, so a
        ' missing GAMMA or WZI column makes them fail.
        qzmr = -1
        kmu = -1
        iterations = -1
        wzi = -1
        qzi = -1
        wzr = -1
        gammal = -1

        ' The last tab field is never checked here or copied below. GAMMA may appear anywhere in a
        ' name; the other names must match exactly after trimming and upper-casing.
        For i = 0 To dblines.First.Split(vbTab).GetUpperBound(0) - 1

            If dblines.First.Split(vbTab)(i).Trim.ToUpper.Equals("QZMR") Then
                qzmr = i
            ElseIf dblines.First.Split(vbTab)(i).Trim.ToUpper.Equals("KM") Then
                kmu = i
            ElseIf dblines.First.Split(vbTab)(i).Trim.ToUpper.Equals("IT") Then
                iterations = i
            ElseIf dblines.First.Split(vbTab)(i).Trim.ToUpper.Equals("WZI") Then
                wzi = i
            ElseIf dblines.First.Split(vbTab)(i).Trim.ToUpper.Equals("QZI") Then
                qzi = i
            ElseIf dblines.First.Split(vbTab)(i).Trim.ToUpper.Equals("WZR") Then
                wzr = i

            ElseIf dblines.First.Split(vbTab)(i).Trim.ToUpper.Contains("GAMMA") Then
                gammal = i
            End If

        Next

        mylist.Add(dblines(0))

        For i = 1 To dblines.GetUpperBound(0)


            Dim lines() As String = dblines(i).Split(vbTab)
            ' Double.Parse uses the current culture and throws on text that is not a number.
            Dim gamma As Double = Double.Parse(lines(gammal))

            If Not gamma.Equals(0.0) Then

                mylist.Add(dblines(i))

            End If

        Next


        ' Only lines identical in every character are removed; index 0 stays the header.
        Dim dblinesdelduplicates() As String = mylist.Distinct.ToArray
        mylist.Clear()


        Dim nowzi As Boolean = False

        ' The first kept data row alone decides nowzi for the whole table, and at least one row
        ' must pass the gamma filter for index 1 to exist.
        If Math.Abs(Double.Parse(dblinesdelduplicates(1).Split(vbTab)(wzi))) < 1.0E-16 Then
            nowzi = True
        End If

        Dim dblist As New List(Of String())

        For i = 0 To dblinesdelduplicates.GetUpperBound(0)

            Dim lines() As String = dblinesdelduplicates(i).Split(vbTab)
            For j = 0 To lines.GetUpperBound(0) - 1
                If Not nowzi Then

                    If (Not j = kmu) And (Not j = qzmr) And (Not j = iterations) Then

                        mylist.Add(lines(j)) ' when there is incident mode

                    End If
                ElseIf nowzi Then

                    'When this strange computed Di modes don't have a minus sign for WZI
                    'This happens when this weird special case gets triggered: <IncidentMode>0</IncidentMode

                    If (nowzi) And (Not j = kmu) And (Not j = qzmr) And (Not j = iterations) And (Not j = wzi) And (Not j = qzi) Then

                        mylist.Add(lines(j)) ' when there is incident mode

                    End If

                End If

            Next
            dblist.Add(mylist.ToArray)
            mylist.Clear()
        Next

        Dim dblinesdel As String()() = dblist.ToArray


        For i = 0 To dblinesdel(0).GetUpperBound(0)

            column = New DataColumn()
            column.ColumnName = dblinesdel(0)(i)
            dt.Columns.Add(column)

            ' wzrcolumn is the position after columns were dropped, while wzr is the position in
            ' the raw line.
            If column.ColumnName.Contains("WZR") Then
                wzrcolumn = i
            End If

        Next


        Dim dr As DataRow
        For i = 1 To dblinesdel.GetUpperBound(0)
            dr = dt.NewRow()
            For j = 0 To dblinesdel(0).GetUpperBound(0)

                dr(j) = dblinesdel(i)(j)

            Next
            dt.Rows.Add(dr)
        Next

        Dim mydt = dt.DefaultView.ToTable(True) 'To get distinct columns
        ' VB sizes this to Rows.Count + 1; a row whose WZR text matches no line keeps 0.
        Dim LineNumbers(mydt.Rows.Count) As Integer

        For i = 0 To mydt.Rows.Count - 1

            ' j counts lines of the filtered, deduplicated list with the header at 0, so
            ' zero-gamma or duplicate lines before a match are not counted.
            For j = 1 To dblinesdelduplicates.GetUpperBound(0)

                If dblinesdelduplicates(j).Split(vbTab)(wzr) = mydt.Rows(i)(wzrcolumn) Then
                    LineNumbers(i) = j
                    Exit For
                End If
            Next

        Next

        column = New DataColumn()
        column.ColumnName = "Line of First Occurence in .db file"
        mydt.Columns.Add(column)

        Dim count = 0

        For Each row As DataRow In mydt.Rows

            row("Line of First Occurence in .db file") = LineNumbers(count)
            count += 1

        Next


        Return mydt


    End Function

    ''' <summary>
    ''' The text is compared with ILcheck converted to a string, so "30" matches when ILcheck is 30.
    ''' </summary>
    Private Shared Function checkIL(ByVal nums As String) As Boolean

        If nums.Equals(Parameters.ILcheck.ToString) Then

            Return True

        Else

            Return False

        End If

    End Function


End Class
