' Part of the stand-in for the solver tools\wguide13.exe (see Solver.vb).
' The .wgi input: parameters, layers (first and last are the claddings) and the enabled loops.
Public Class Layer
    Public Kind As String = "INDEX" ' INDEX, MATSYS or AIR
    Public NReal, NLoss, TL As Double
    Public Mat As Integer
    Public XP As String = "0", YP As String = "0", PL As String = "" ' a number or "^k"
End Class

Public Class LoopVar
    Public Name As String, IsX As Boolean, Var, LayCh, Steps As Integer
    Public Start, Inc, Fin As Double
    Function Value(i As Integer) As Double
        Return Math.Round(Start + i * Inc, 10)
    End Function
End Class

Public Class Wgi
    Public P As New Dictionary(Of String, Double)(StringComparer.OrdinalIgnoreCase)
    Public Kase As String = ""
    Public Layers As New List(Of Layer)
    Public Loops As New List(Of LoopVar) ' enabled loops in file order: the first is outermost

    ' LOOPZ variables by ILZ (1-based); only those with a key in ZKeys can be modelled.
    Shared ReadOnly ZNames As String() = {"Wavelength", "Graded width 1", "QW width", "QW index",
        "XPERC1", "XPERC2", "XPERC3", "XPERC4", "Graded width 2", "Graded width 3", "Graded width 4",
        "NSLC1", "NSLC2", "BR width", "BR index", "QW numbers", "QZMR", "QZMI",
        "YPERC1", "YPERC2", "YPERC3", "YPERC4", "PL1", "PL2", "PL3", "PL4", "PL3"}
    Shared ReadOnly ZKeys As String() = {"WVL", "", "", "", "XPERC1", "XPERC2", "XPERC3", "XPERC4",
        "", "", "", "", "", "", "", "", "QZMR", "QZMI", "YPERC1", "YPERC2", "YPERC3", "YPERC4"}

    Function GetP(key As String, Optional def As Double = 0) As Double
        Dim v As Double
        Return If(P.TryGetValue(key, v), v, def)
    End Function

    Shared Function Num(text As String, key As String, line As Integer) As Double
        Dim v As Double
        If Not Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, v) Then
            Throw New Fault($"value '{text}' of {key} in line {line} is not a number")
        End If
        Return v
    End Function

    ' A fraction or PL: a number, or "^k" meaning STRUCT <prefix>k.
    Function Frac(text As String, prefix As String) As Double
        If text = "" Then Return 0
        If text.StartsWith("^") Then Return GetP(prefix & text.Substring(1))
        Return Double.Parse(text, NumberStyles.Float, CultureInfo.InvariantCulture)
    End Function

    Shared Function CheckFrac(text As String, key As String, line As Integer) As String
        If text.StartsWith("^") Then
            Dim k = text.Substring(1)
            If k <> "1" AndAlso k <> "2" AndAlso k <> "3" AndAlso k <> "4" Then
                Throw New Fault($"value '{text}' of {key} in line {line} must be a number or ^1..^4")
            End If
        Else
            Num(text, key, line)
        End If
        Return text
    End Function

    Shared Function Read(path As String) As Wgi
        Dim w As New Wgi
        Dim lines = File.ReadAllLines(path)
        For i = 0 To lines.Length - 1
            Dim s = lines(i).Trim(), ln = i + 1
            If s = "" OrElse s.StartsWith("!") Then Continue For
            Dim parts = s.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            Dim kw = parts(0).ToUpperInvariant()
            If kw = "END" Then Exit For
            Dim kv As New Dictionary(Of String, String)
            For Each item In parts.Skip(1)
                Dim eq = item.IndexOf("="c)
                If eq <= 0 Then Throw New Fault($"item '{item}' in line {ln} is not KEY=VALUE")
                kv(item.Substring(0, eq).ToUpperInvariant()) = item.Substring(eq + 1)
            Next
            Dim numOf = Function(key As String, def As Double) If(kv.ContainsKey(key), Num(kv(key), key, ln), def)
            Select Case True
                Case kw = "LAYER"
                    Dim L As New Layer With {.TL = numOf("TL", 0), .NLoss = numOf("NLOSS", 0)}
                    If kv.ContainsKey("AIR") Then
                        Num(kv("AIR"), "AIR", ln) : L.Kind = "AIR"
                    ElseIf kv.ContainsKey("MATSYS") Then
                        L.Kind = "MATSYS" : L.Mat = CInt(numOf("MATSYS", 0)) : L.NLoss = 0
                        If L.Mat < 1 OrElse L.Mat > MaxMaterial Then Throw New Fault($"unknown material code MATSYS={kv("MATSYS")} in line {ln}")
                        If L.Mat = 14 AndAlso Not kv.ContainsKey("PL") Then Throw New Fault($"MATSYS=14 in line {ln} needs PL")
                        If kv.ContainsKey("XPERC") Then L.XP = CheckFrac(kv("XPERC"), "XPERC", ln)
                        If kv.ContainsKey("YPERC") Then L.YP = CheckFrac(kv("YPERC"), "YPERC", ln)
                        If kv.ContainsKey("PL") Then L.PL = CheckFrac(kv("PL"), "PL", ln)
                    ElseIf kv.ContainsKey("NREAL") Then
                        L.NReal = numOf("NREAL", 1)
                    Else
                        Throw New Fault($"LAYER in line {ln} has no NREAL, MATSYS or AIR")
                    End If
                    w.Layers.Add(L)
                Case kw.StartsWith("LOOPX") OrElse kw.StartsWith("LOOPZ")
                    Dim lp As New LoopVar With {.IsX = kw.StartsWith("LOOPX"), .Fin = numOf("FINV", 0)}
                    lp.Var = CInt(numOf(If(lp.IsX, "ILX", "ILZ"), 0))
                    lp.Inc = numOf(If(lp.IsX, "XINC", "ZINC"), 0)
                    lp.LayCh = CInt(numOf("LAYCH", 0))
                    lp.Name = kw & " (line " & ln & ")"
                    If lp.Var <> 0 Then w.Loops.Add(lp)
                Case Else ' CASE, MODCON, STRUCT, OUTPUT, GAMOUT; other keywords are ignored
                    For Each k In kv.Keys
                        If k = "KASE" Then w.Kase = kv(k) Else w.P(k) = Num(kv(k), k, ln)
                    Next
            End Select
        Next
        If w.Layers.Count = 0 Then Throw New Fault($"no LAYER line in {path}")
        If Not w.P.ContainsKey("QZMR") Then w.P("QZMR") = Enumerable.Range(0, w.Layers.Count).Max(Function(j) w.Index(j)) ^ 2
        For Each lp In w.Loops
            w.SetUpLoop(lp)
        Next
        Return w
    End Function

    Sub SetUpLoop(lp As LoopVar)
        Dim cannot = $"loop variable {If(lp.IsX, "ILX", "ILZ")}={lp.Var} of {lp.Name}"
        If lp.IsX Then
            If lp.Var < 1 OrElse lp.Var > 3 Then Throw New Fault(cannot & " cannot be modelled by the stand-in")
            If lp.LayCh < 1 OrElse lp.LayCh > Layers.Count Then Throw New Fault($"LAYCH={lp.LayCh} of {lp.Name} is not a layer")
            Dim L = Layers(lp.LayCh - 1)
            lp.Start = {L.TL, Index(lp.LayCh - 1), L.NLoss}(lp.Var - 1)
            lp.Name = {"TL", "NREAL", "NLOSS"}(lp.Var - 1) & lp.LayCh
        Else
            If lp.Var < 1 OrElse lp.Var > ZNames.Length Then Throw New Fault(cannot & " is unknown")
            If lp.Var > ZKeys.Length OrElse ZKeys(lp.Var - 1) = "" Then
                Throw New Fault($"{cannot} ({ZNames(lp.Var - 1)}) cannot be modelled by the stand-in")
            End If
            lp.Name = ZKeys(lp.Var - 1)
            lp.Start = GetP(lp.Name, If(lp.Name = "WVL", 1.0, 0))
        End If
        lp.Steps = If(lp.Inc = 0, 1, Math.Max(1, CInt(Math.Floor((lp.Fin - lp.Start) / lp.Inc + 0.000000001)) + 1))
    End Sub

    Sub SetLoop(lp As LoopVar, v As Double)
        If Not lp.IsX Then P(lp.Name) = v : Return
        Dim L = Layers(lp.LayCh - 1)
        Select Case lp.Var
            Case 1 : L.TL = v
            Case 2 : L.Kind = "INDEX" : L.NReal = v
            Case 3 : L.NLoss = v
        End Select
    End Sub

    ' Real refractive index of layer j with the present STRUCT values.
    Function Index(j As Integer) As Double
        Dim L = Layers(j)
        Select Case L.Kind
            Case "AIR" : Return 1
            Case "MATSYS" : Return MaterialIndex(L.Mat, Frac(L.XP, "XPERC"), Frac(L.YP, "YPERC"), Frac(L.PL, "XPERC"))
            Case Else : Return L.NReal
        End Select
    End Function

    Function Loss(j As Integer) As Double
        Return If(Layers(j).Kind = "AIR", 0, Layers(j).NLoss)
    End Function

    ' Thickness of layer j (0 for the claddings), total inner thickness and cladding width W.
    Function Thick(j As Integer) As Double
        Return If(j = 0 OrElse j = Layers.Count - 1, 0, Layers(j).TL)
    End Function
    Function Total() As Double
        Return Enumerable.Range(0, Layers.Count).Sum(Function(j) Thick(j))
    End Function
    Function CladWidth() As Double
        Return Math.Max(1.0, Total())
    End Function

    Function LayerTable() As String
        Dim sb As New Text.StringBuilder("LAYER" & vbTab & "KIND" & vbTab & "NREAL" & vbTab & "NLOSS" & vbTab & "TL" & EOL)
        For j = 0 To Layers.Count - 1
            Dim L = Layers(j)
            Dim kind = If(L.Kind = "MATSYS", "MATSYS " & L.Mat, L.Kind)
            sb.Append(String.Join(vbTab, {(j + 1).ToString(), kind, Fmt(Index(j), "0.######"), Fmt(Loss(j), "0.######"), Fmt(L.TL, "0.######")}) & EOL)
        Next
        Return sb.ToString()
    End Function

    ' Step index profile: x = 0 at the first interface, each cladding shown over W.
    Function Profile() As String
        Dim W = CladWidth(), x = 0.0, last = Layers.Count - 1
        Dim sb As New Text.StringBuilder("X" & vbTab & "N" & EOL)
        Dim pt = Sub(px As Double, n As Double) sb.Append(Fmt(px, "0.######") & vbTab & Fmt(n, "0.######") & EOL)
        pt(-W, Index(0)) : pt(0, Index(0))
        For j = 1 To last
            pt(x, Index(j))
            If j < last Then x += Thick(j) : pt(x, Index(j))
        Next
        pt(x + W, Index(last))
        Return sb.ToString() & "End of file" & EOL
    End Function
End Class
