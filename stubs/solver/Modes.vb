' Part of the stand-in for the solver tools\wguide13.exe (see Solver.vb).
' Guided modes of a planar layer stack, the EVAL run over the loops, and the OVERLAP integral.
Public Class Mode
    Public Neff, Alpha, Wzi As Double, Km, It As Integer
    Public Gamma() As Double ' confinement factor per layer
    Public X(), E() As Double ' plot grid and real field, max |E| = 1
    Public Label As String
End Class

' Transfer matrix on the state (F, w dF/dx): TE F = E, w = 1; TM F = H, w = 1/n^2.
Public Class Slab
    ReadOnly n(), t(), w(), k0 As Double, last As Integer
    Public ScanCount As Integer

    Sub New(index() As Double, thick() As Double, wvl As Double, tm As Boolean)
        n = index : t = thick : last = n.Length - 1 : k0 = 2 * PI / wvl
        w = n.Select(Function(v) If(tm, 1 / (v * v), 1.0)).ToArray()
    End Sub

    Function Q2(j As Integer, neff As Double) As Double
        Return k0 * k0 * (neff * neff - n(j) * n(j))
    End Function

    ' Advances (f, g) by d in layer j; large growth is kept apart as a logarithm in lg.
    Sub Stepp(j As Integer, neff As Double, d As Double, ByRef f As Double, ByRef g As Double, ByRef lg As Double)
        Dim q2v = Q2(j, neff), f0 = f, g0 = g, wj = w(j)
        If q2v > 0 Then
            Dim q = Sqrt(q2v), c, s As Double
            If q * d < 50 Then
                c = Cosh(q * d) : s = Sinh(q * d)
            Else
                Dim e = Exp(-2 * q * d) : c = (1 + e) / 2 : s = (1 - e) / 2 : lg += q * d
            End If
            f = f0 * c + g0 / (wj * q) * s : g = f0 * wj * q * s + g0 * c
        ElseIf q2v < 0 Then
            Dim k = Sqrt(-q2v), c = Cos(k * d), s = Sin(k * d)
            f = f0 * c + g0 / (wj * k) * s : g = -f0 * wj * k * s + g0 * c
        Else
            f = f0 + g0 / wj * d
        End If
    End Sub

    ' Dispersion function: decay in the first cladding, propagated; zero when it also decays in the last.
    ' fs/gs/ls receive the (normalised) state and its log scale at the start of each layer.
    Function Disp(neff As Double, Optional fs() As Double = Nothing, Optional gs() As Double = Nothing, Optional ls() As Double = Nothing) As Double
        Dim f = 1.0, g = w(0) * Sqrt(Max(0, Q2(0, neff))), lg = 0.0
        For j = 1 To last
            If fs IsNot Nothing Then fs(j) = f : gs(j) = g : ls(j) = lg
            If j = last Then Exit For
            Stepp(j, neff, t(j), f, g, lg)
            Dim nm = Sqrt(f * f + g * g)
            If nm > 0 Then f /= nm : g /= nm : lg += Log(nm)
        Next
        Return g + w(last) * Sqrt(Max(0, Q2(last, neff))) * f
    End Function

    ' Scans neff between the higher cladding index and the highest index; each sign change is refined by
    ' bisection. A minimum of |D| without a sign change may hide a close pair of roots (weakly coupled
    ' guides): its minimum is found by golden section and, if D changes sign there, both roots are refined.
    Function Solve(tol As Double, cladW As Double) As List(Of Mode)
        Dim modes As New List(Of Mode)
        Dim nlo = Max(n(0), n(last)), nhi = n.Max()
        If last < 2 OrElse nhi <= nlo Then Return modes
        Const M = 4000
        ScanCount = M
        Dim xs(M), ds(M) As Double
        For i = 1 To M : xs(i) = nlo + (nhi - nlo) * i / M : ds(i) = Disp(xs(i)) : Next
        Dim root = Sub(a As Double, b As Double)
                       Dim sa = Sign(Disp(a)), it = 0
                       Do While b - a > tol AndAlso it < 200
                           Dim mid = (a + b) / 2
                           it += 1
                           If Sign(Disp(mid)) = sa Then a = mid Else b = mid
                       Loop
                       modes.Add(New Mode With {.Neff = (a + b) / 2, .It = it})
                   End Sub
        For i = 2 To M
            Dim s0 = Sign(ds(i - 1)), s1 = Sign(ds(i))
            If s1 = 0 Then
                modes.Add(New Mode With {.Neff = xs(i)})
            ElseIf s0 <> 0 AndAlso s1 <> s0 Then
                root(xs(i - 1), xs(i))
            ElseIf i < M AndAlso s0 = s1 AndAlso Sign(ds(i + 1)) = s1 AndAlso Abs(ds(i)) < Abs(ds(i - 1)) AndAlso Abs(ds(i)) < Abs(ds(i + 1)) Then
                Dim a = xs(i - 1), b = xs(i + 1), g = (Sqrt(5) - 1) / 2
                For k = 1 To 60
                    Dim c = b - g * (b - a), d = a + g * (b - a)
                    If s1 * Disp(c) < s1 * Disp(d) Then b = d Else a = c
                Next
                If Sign(Disp((a + b) / 2)) = -s1 Then root(xs(i - 1), (a + b) / 2) : root((a + b) / 2, xs(i + 1))
            End If
        Next
        modes.Sort(Function(p, q) q.Neff.CompareTo(p.Neff))
        For km = 0 To modes.Count - 1
            modes(km).Km = km
            Fill(modes(km), cladW)
        Next
        Return modes
    End Function

    ' Field of a mode: confinement per layer and the plot samples.
    Sub Fill(m As Mode, cladW As Double)
        Dim fs(last), gs(last), ls(last), x0(last) As Double
        Disp(m.Neff, fs, gs, ls)
        For j = 2 To last : x0(j) = x0(j - 1) + t(j - 1) : Next
        Dim xEnd = x0(last), q0 = Sqrt(Q2(0, m.Neff)), qN = Sqrt(Q2(last, m.Neff))
        Dim lref = 0.0
        For j = 1 To last : lref = Max(lref, Log(Abs(fs(j))) + ls(j)) : Next
        Dim field = Function(x As Double) As Double
                        If x <= 0 Then Return Exp(q0 * x - lref)
                        If x >= xEnd Then Return fs(last) * Exp(ls(last) - qN * (x - xEnd) - lref)
                        Dim j = last - 1
                        Do While x < x0(j) : j -= 1 : Loop
                        Dim f = fs(j), g = gs(j), lg = 0.0
                        Stepp(j, m.Neff, x - x0(j), f, g, lg)
                        Return f * Exp(ls(j) + lg - lref)
                    End Function
        Dim part(last) As Double
        part(0) = Exp(-2 * lref) / (2 * q0)
        part(last) = field(xEnd) ^ 2 / (2 * qN)
        For j = 1 To last - 1 ' Simpson's rule
            Dim cnt = 2 * CInt(Ceiling(Max(20, 4 * k0 * n(j) * t(j)))), h = t(j) / cnt, s = 0.0
            For i = 0 To cnt
                s += If(i = 0 OrElse i = cnt, 1, If(i Mod 2 = 1, 4, 2)) * field(x0(j) + i * h) ^ 2
            Next
            part(j) = s * h / 3
        Next
        Dim total = part.Sum()
        m.Gamma = part.Select(Function(p) p / total).ToArray()
        Dim xs As New SortedSet(Of Double)(x0.Skip(1))
        For i = 0 To 240 : xs.Add(Math.Round(-cladW + (xEnd + 2 * cladW) * i / 240, 9)) : Next
        m.X = xs.ToArray()
        m.E = m.X.Select(Function(x) field(x)).ToArray()
        Dim big = m.E.OrderByDescending(Function(v) Abs(v)).First() ' largest value made +1
        m.E = m.E.Select(Function(v) v / big).ToArray()
    End Sub
End Class

' EVAL: every data point of the enabled loops; results go to .db, .ot, .nf and .ovin.
Public Class Evaluation
    ReadOnly w As Wgi, inName As String
    Public Db, Ot, Nf, Ovin As String, Points As Integer
    Public Distinct As New List(Of Mode)
    ReadOnly cache As New Dictionary(Of String, List(Of Mode)), scans As New Dictionary(Of String, Integer)
    Dim firstModes As List(Of Mode)

    Sub New(input As Wgi, name As String)
        w = input : inName = name
    End Sub

    Function Flag(key As String) As Boolean
        Return w.GetP(key, 1) = 1
    End Function

    Sub Run()
        Dim nLay = w.Layers.Count, layGam = CInt(w.GetP("LAYGAM", 2)), gamAll = w.GetP("GAMALL", 0) = 1
        If Flag("GAMMAO") AndAlso Not gamAll AndAlso (layGam < 1 OrElse layGam > nLay) Then Throw New Fault($"LAYGAM={layGam} is not a layer")
        Dim tm = w.GetP("KPOL", 1) = 2, pol = If(tm, "TM", "TE")
        Dim loops = w.Loops, shown = loops.Where(Function(l) l.Name <> "QZMR").ToList()
        Dim head As New List(Of String)(shown.Select(Function(l) l.Name)) From {"QZMR"}
        If Flag("KMO") Then head.Add("KM")
        If Flag("ITO") Then head.Add("IT")
        If Flag("WZRO") Then head.Add("WZR")
        If Flag("WZIO") Then head.Add("WZI")
        If Flag("QZRO") Then head.Add("QZR")
        If Flag("QZIO") Then head.Add("QZI")
        If Flag("GAMMAO") Then head.AddRange(If(gamAll, Enumerable.Range(1, nLay).Select(Function(j) "GAMMA" & j), {"GAMMA"}))
        Dim sbDb As New Text.StringBuilder(String.Concat(head.Select(Function(h) h & vbTab)) & EOL)
        Dim sbOt As New Text.StringBuilder($"Stand-in mode solver report{EOL}Input: {inName}   KASE={w.Kase}{EOL}")
        sbOt.Append($"Wavelength WVL = {Fmt(w.GetP("WVL", 1), "0.######")} um, polarisation {pol}, guess QZMR = {Fmt(w.GetP("QZMR"), "0.######")}, QZMI = {Fmt(w.GetP("QZMI"), "0.######")}{EOL}")
        sbOt.Append("Layers (first and last are the claddings):" & EOL & w.LayerTable())
        For Each l In loops
            sbOt.Append($"Loop {l.Name}: from {Fmt(l.Start, "0.######")} by {Fmt(l.Inc, "0.######")} to {Fmt(l.Fin, "0.######")}, {l.Steps} steps{EOL}")
        Next
        Dim idx(loops.Count - 1) As Integer
        Do
            Dim row As New List(Of String)
            For k = 0 To loops.Count - 1
                Dim v = loops(k).Value(idx(k))
                w.SetLoop(loops(k), v)
                If loops(k).Name <> "QZMR" Then row.Add(Fmt(v, "0.######"))
            Next
            row.Add(Fmt(w.GetP("QZMR"), "0.######"))
            Dim scan As Integer, m = Point(tm, scan)
            Dim e = "0.000000E+00", gm = If(m Is Nothing, New Double(nLay - 1) {}, m.Gamma)
            Dim nr = If(m Is Nothing, 0, m.Neff), ni = If(m Is Nothing, 0, m.Wzi)
            If Flag("KMO") Then row.Add(If(m Is Nothing, 0, m.Km).ToString())
            If Flag("ITO") Then row.Add(If(m Is Nothing, scan, m.It).ToString())
            If Flag("WZRO") Then row.Add(Fmt(nr, e))
            If Flag("WZIO") Then row.Add(Fmt(ni, e))
            If Flag("QZRO") Then row.Add(Fmt(nr * nr - ni * ni, e))
            If Flag("QZIO") Then row.Add(Fmt(2 * nr * ni, e))
            If Flag("GAMMAO") Then row.AddRange(If(gamAll, gm.Select(Function(g) Fmt(g, "0.000000")), {Fmt(gm(layGam - 1), "0.000000")}))
            sbDb.Append(String.Concat(row.Select(Function(s) s & vbTab)) & EOL)
            If m IsNot Nothing AndAlso Not Distinct.Contains(m) Then
                m.Label = $"{pol}{m.Km} neff={Fmt(m.Neff, "0.000000")}"
                Distinct.Add(m)
            End If
            Points += 1
            Dim kk = loops.Count - 1 ' next point: the innermost loop steps first
            Do While kk >= 0
                idx(kk) += 1
                If idx(kk) < loops(kk).Steps Then Exit Do
                idx(kk) = 0 : kk -= 1
            Loop
            If kk < 0 Then Exit Do
        Loop
        Db = sbDb.ToString()
        sbOt.Append($"Guided modes at the first data point: {firstModes.Count}" & String.Concat(firstModes.Take(30).Select(Function(m) $" {pol}{m.Km}:{Fmt(m.Neff, "0.000000")}")) & If(firstModes.Count > 30, " ...", "") & EOL)
        sbOt.Append($"Data points: {Points}{EOL}Distinct modes reported: {Distinct.Count}{EOL}")
        For Each m In Distinct
            sbOt.Append($"  {m.Label}  WZI={Fmt(m.Wzi, "0.000000E+00")}  loss={Fmt(m.Alpha, "0.######")}/um  iterations={m.It}  confinement:")
            sbOt.Append(String.Concat(m.Gamma.Select(Function(g, j) $" L{j + 1}={Fmt(g, "0.0000")}")) & EOL)
        Next
        If Distinct.Count = 0 Then sbOt.Append("  No guided mode at any data point." & EOL)
        Ot = sbOt.ToString()
        If Distinct.Count = 0 Then Return
        If w.GetP("NFPLT", 1) = 1 Then
            Dim sbNf As New Text.StringBuilder
            For Each m In Distinct
                sbNf.Append("X" & vbTab & "ABS" & vbTab & "PHASE" & vbTab & "REAL" & vbTab & "IMAG" & EOL)
                For i = 0 To m.X.Length - 1
                    sbNf.Append(String.Join(vbTab, {Fmt(m.X(i), "0.######"), Fmt(Abs(m.E(i)), "0.000000"),
                        If(m.E(i) < 0, "180", "0"), Fmt(m.E(i), "0.000000"), "0.000000"}) & EOL)
                Next
            Next
            Nf = sbNf.ToString() & "End of file" & EOL
        End If
        Dim first = Distinct(0), ov As New Text.StringBuilder("X" & vbTab & "REAL" & vbTab & "IMAG" & EOL)
        For i = 0 To first.X.Length - 1
            ov.Append(Fmt(first.X(i), "0.######") & vbTab & Fmt(first.E(i), "0.000000") & vbTab & "0.000000" & EOL)
        Next
        Ovin = ov.ToString() & "End of file" & EOL
    End Sub

    ' Modes of the present structure (cached), and the one nearest the guess QZMR + i QZMI.
    Function Point(tm As Boolean, ByRef scan As Integer) As Mode
        Dim nLay = w.Layers.Count, wvl = w.GetP("WVL", 1)
        Dim n = Enumerable.Range(0, nLay).Select(Function(j) w.Index(j)).ToArray()
        Dim t = Enumerable.Range(0, nLay).Select(Function(j) w.Thick(j)).ToArray()
        Dim loss = Enumerable.Range(0, nLay).Select(Function(j) w.Loss(j)).ToArray()
        Dim key = String.Join(" ", {wvl, If(tm, 2, 1)}.Concat(n).Concat(t).Concat(loss).Select(Function(v) v.ToString("R", CultureInfo.InvariantCulture)))
        Dim modes As List(Of Mode) = Nothing
        If Not cache.TryGetValue(key, modes) Then
            Dim slab As New Slab(n, t, wvl, tm)
            modes = slab.Solve(Max(w.GetP("EPS1", 0.000000001), 0.000000000001), w.CladWidth())
            For Each m In modes
                m.Alpha = m.Gamma.Select(Function(g, j) g * loss(j)).Sum()
                m.Wzi = -m.Alpha * wvl / (4 * PI) + 0.0
            Next
            cache(key) = modes : scans(key) = slab.ScanCount
        End If
        scan = scans(key)
        If firstModes Is Nothing Then firstModes = modes
        Dim gr = w.GetP("QZMR"), gi = w.GetP("QZMI")
        Return modes.OrderBy(Function(m) (m.Neff ^ 2 - m.Wzi ^ 2 - gr) ^ 2 + (2 * m.Neff * m.Wzi - gi) ^ 2).FirstOrDefault()
    End Function
End Class

' OVERLAP: normalised overlap of each file's field with the reference field (trapezoid rule).
Public Module Overlap
    Function Compute(refPath As String, files As List(Of String)) As String
        Dim rx() As Double = Nothing, rr() As Double = Nothing, ri() As Double = Nothing
        ReadBlock(refPath, rx, rr, ri)
        Dim sb As New Text.StringBuilder("FILE" & vbTab & "OVERLAP" & EOL)
        For Each f In files
            Dim fx() As Double = Nothing, fr() As Double = Nothing, fi() As Double = Nothing
            ReadBlock(f, fx, fr, fi)
            Dim br = rx.Select(Function(x) Interp(fx, fr, x)).ToArray(), bi = rx.Select(Function(x) Interp(fx, fi, x)).ToArray()
            Dim sr = 0.0, si = 0.0, na = 0.0, nb = 0.0
            For k = 1 To rx.Length - 1
                Dim h = (rx(k) - rx(k - 1)) / 2
                For Each i In {k - 1, k}
                    sr += h * (rr(i) * br(i) + ri(i) * bi(i)) : si += h * (ri(i) * br(i) - rr(i) * bi(i))
                    na += h * (rr(i) ^ 2 + ri(i) ^ 2) : nb += h * (br(i) ^ 2 + bi(i) ^ 2)
                Next
            Next
            Dim ov = If(na * nb > 0, (sr * sr + si * si) / (na * nb), 0)
            sb.Append(Path.GetFileName(f) & vbTab & Fmt(ov, "0.000000") & EOL)
        Next
        Return sb.ToString()
    End Function

    ' First block of a field file: a header, then x and the REAL and IMAG columns (else columns 1 and 2).
    Sub ReadBlock(p As String, ByRef x() As Double, ByRef re() As Double, ByRef im() As Double)
        If Not File.Exists(p) Then Throw New Fault($"OVERLAP file {p} is missing")
        Dim lines = File.ReadAllLines(p).Where(Function(s) s.Trim() <> "").ToList()
        If lines.Count = 0 OrElse Not Char.IsLetter(lines(0).TrimStart()(0)) Then Throw New Fault($"OVERLAP file {p} has no header line")
        Dim head = lines(0).Split(ControlChars.Tab).Select(Function(s) s.Trim().ToUpperInvariant()).ToList()
        Dim cr = If(head.IndexOf("REAL") > 0, head.IndexOf("REAL"), 1), ci = If(head.IndexOf("IMAG") > 0, head.IndexOf("IMAG"), 2)
        Dim xs, rs, ims As New List(Of Double)
        For Each line In lines.Skip(1)
            If Char.IsLetter(line.TrimStart()(0)) Then Exit For ' next block or "End of file"
            Dim c = line.Split(ControlChars.Tab)
            Dim v(2) As Double, cols = {0, cr, ci}
            For k = 0 To 2
                If cols(k) >= c.Length OrElse Not Double.TryParse(c(cols(k)), NumberStyles.Float, CultureInfo.InvariantCulture, v(k)) Then
                    Throw New Fault($"OVERLAP file {p} cannot be read: line '{line}'")
                End If
            Next
            xs.Add(v(0)) : rs.Add(v(1)) : ims.Add(v(2))
        Next
        If xs.Count < 2 Then Throw New Fault($"OVERLAP file {p} has fewer than 2 data lines")
        x = xs.ToArray() : re = rs.ToArray() : im = ims.ToArray()
    End Sub

    ' Linear interpolation, zero outside the file's range.
    Function Interp(xs() As Double, ys() As Double, x As Double) As Double
        If x < xs(0) OrElse x > xs(xs.Length - 1) Then Return 0
        Dim hi = Array.BinarySearch(xs, x)
        If hi >= 0 Then Return ys(hi)
        hi = Not hi
        Dim lo = hi - 1
        Return ys(lo) + (ys(hi) - ys(lo)) * (x - xs(lo)) / (xs(hi) - xs(lo))
    End Function
End Module
