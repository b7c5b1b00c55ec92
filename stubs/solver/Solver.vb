' Stand-in for the waveguide mode solver tools\wguide13.exe, which cannot be had here. It reads the
' same files (tools/wguide.cfg beside this program and the .wgi input named there) and writes the
' files the front end reads (.db .ot .nf .ovin for EVAL, .ly for LAYER, .ip for PROFILE, .ovp for
' OVERLAP, and always tools/wguide.err). Everything is computed from the input with plain slab
' waveguide physics (transfer matrix, bisection); nothing is canned. It prints nothing.
'
' MATERIAL TABLE (LAYER MATSYS=code). Rule: n = n0 + a*x + b*y with x = XPERC, y = YPERC (fractions
' 0..1). Rough room-temperature values, independent of the wavelength; material layers are lossless.
'   code  material (editor's list, in order)     n0     a      b
'    1    Al(x)Ga(1-x)As 1                        3.59  -0.57   0
'    2    Al(x)Ga(1-x)As 2                        3.60  -0.62   0
'    3    In(x)Ga(1-x)As(x)P(1-x)                 3.05   0.45   0
'    4    Al(x)Ga(y)In(1-x-y)As                   3.52  -0.57  -0.07
'    5    Al(x)Ga(y)P(1-x-y)Sb                    3.90  -0.70  -0.20
'    6    Al(x)Ga(1-x)As(y)Sb(1-y)                3.82  -0.62  -0.42
'    7    Al(x)In(1-x)As(y)Sb(1-y)                4.00  -0.80  -0.50
'    8    Ga(x)In(1-x)P(y)Sb(1-y)                 4.00  -0.18  -0.83
'    9    AlAs(x)Sb(1-x)                          3.20  -0.25   0
'   10    Al(x)Ga(1-x)In(0.5)P(0.5)               3.45  -0.25   0
'   11    In(x)Ga(1-x)As (matched to InP)         3.37   0.40   0
'   12    In(x)Ga(1-x)As (matched to GaAs)        3.60   0.30   0
'   13    Ga(x)In(1-x)P (matched to GaAs)         3.35   0.10   0
'   14    InGaAsP (matched to InP): uses PL (photoluminescence wavelength, um) instead of x and y,
'         linear between InP (n 3.17 at PL 0.92) and InGaAs (n 3.56 at PL 1.65).
' Any other code is an ERROR.
Module Program
    ' (n0, a, b) per material code 1..13; code 14 is the PL rule below.
    ReadOnly MatTable(,) As Double = {
        {3.59, -0.57, 0}, {3.6, -0.62, 0}, {3.05, 0.45, 0}, {3.52, -0.57, -0.07}, {3.9, -0.7, -0.2},
        {3.82, -0.62, -0.42}, {4.0, -0.8, -0.5}, {4.0, -0.18, -0.83}, {3.2, -0.25, 0}, {3.45, -0.25, 0},
        {3.37, 0.4, 0}, {3.6, 0.3, 0}, {3.35, 0.1, 0}}
    Public Const MaxMaterial As Integer = 14

    Function MaterialIndex(code As Integer, x As Double, y As Double, pl As Double) As Double
        If code = 14 Then Return 3.17 + (3.56 - 3.17) * (pl - 0.92) / (1.65 - 0.92)
        If code < 1 OrElse code > 13 Then Throw New Fault($"unknown material code MATSYS={code}")
        Return MatTable(code - 1, 0) + MatTable(code - 1, 1) * x + MatTable(code - 1, 2) * y
    End Function

    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Public ReadOnly EOL As String = Environment.NewLine

    Function Fmt(v As Double, f As String) As String
        Return (v + 0.0).ToString(f, Inv)
    End Function

    Function Main() As Integer
        Dim tools = AppDomain.CurrentDomain.BaseDirectory
        Dim report As String, code = 0
        Try
            Dim outputs As New List(Of KeyValuePair(Of String, String))
            report = Run(tools, outputs)
            For Each o In outputs
                WriteAtomic(o.Key, o.Value)
            Next
        Catch ex As Fault
            report = "ERROR: " & ex.Message : code = 1
        Catch ex As Exception
            report = "ERROR: " & ex.GetType().Name & ": " & ex.Message : code = 1
        End Try
        Try
            WriteAtomic(Path.Combine(tools, "wguide.err"), report & EOL)
        Catch
            code = 1
        End Try
        Return code
    End Function

    ' Reads the cfg, runs its command and collects (path, text) outputs; returns the report text.
    Function Run(tools As String, outputs As List(Of KeyValuePair(Of String, String))) As String
        Dim cfgPath = Path.Combine(tools, "wguide.cfg")
        If Not File.Exists(cfgPath) Then Throw New Fault($"configuration file {cfgPath} is missing")
        Dim cfg = File.ReadAllLines(cfgPath).Select(Function(s) s.Trim()).ToList()
        If cfg.Count < 8 Then Throw New Fault($"{cfgPath} has {cfg.Count} lines, at least 8 are needed")
        Dim root = Directory.GetParent(tools.TrimEnd("/"c, "\"c)).FullName
        Dim outBase = MapPath(cfg(5), root)
        Dim command = cfg(7).ToUpperInvariant()
        Dim outName = Path.GetFileName(outBase)
        Dim add = Sub(ext As String, text As String) outputs.Add(New KeyValuePair(Of String, String)(outBase & ext, text))

        If command = "OVERLAP" Then
            If cfg.Count < 10 OrElse cfg(8) = "" Then Throw New Fault("OVERLAP needs a reference file (cfg line 9) and at least one other file")
            Dim files As New List(Of String)
            For i = 9 To cfg.Count - 1
                If cfg(i) = "" Then Exit For
                files.Add(MapPath(cfg(i), root))
            Next
            If files.Count = 0 Then Throw New Fault("OVERLAP has no file to compare with the reference")
            add(".ovp", Overlap.Compute(MapPath(cfg(8), root), files))
            Return $"OVERLAP of {files.Count} file(s) with {Path.GetFileName(MapPath(cfg(8), root))}: wrote {outName}.ovp"
        End If
        If command <> "EVAL" AndAlso command <> "LAYER" AndAlso command <> "PROFILE" Then
            Throw New Fault($"unknown command '{cfg(7)}' in line 8 of {cfgPath}")
        End If
        Dim inPath = MapPath(cfg(4), root)
        If Not File.Exists(inPath) Then Throw New Fault($"input file {inPath} is missing")
        Dim w = Wgi.Read(inPath)
        Dim inName = Path.GetFileName(inPath)
        Select Case command
            Case "LAYER"
                add(".ly", w.LayerTable())
                Return $"LAYER of {inName}: {w.Layers.Count} layers, wrote {outName}.ly"
            Case "PROFILE"
                add(".ip", w.Profile())
                Return $"PROFILE of {inName}: {w.Layers.Count} layers, wrote {outName}.ip"
            Case Else
                Dim ev As New Evaluation(w, inName)
                ev.Run()
                Dim exts As New List(Of String) From {".db", ".ot"}
                add(".db", ev.Db) : add(".ot", ev.Ot)
                If ev.Nf IsNot Nothing Then add(".nf", ev.Nf) : exts.Add(".nf")
                If ev.Ovin IsNot Nothing Then add(".ovin", ev.Ovin) : exts.Add(".ovin")
                Return $"EVAL of {inName}: {ev.Points} data points, {ev.Distinct.Count} distinct modes, wrote " &
                    String.Join(" ", exts.Select(Function(e) outName & e))
        End Select
    End Function

    ' "C:\waveguide_3\..." (any case) lies under the install root; other paths are used as they are.
    Function MapPath(p As String, root As String) As String
        Const pre = "C:\waveguide_3"
        p = p.Trim()
        If p.StartsWith(pre, StringComparison.OrdinalIgnoreCase) AndAlso
           (p.Length = pre.Length OrElse p(pre.Length) = "\"c OrElse p(pre.Length) = "/"c) Then
            p = root.TrimEnd("/"c, "\"c) & p.Substring(pre.Length)
        End If
        Return p.Replace("\"c, "/"c)
    End Function

    ' Each output appears whole: write a unique temporary file, then rename it into place.
    Sub WriteAtomic(target As String, text As String)
        Dim dir = Path.GetDirectoryName(target)
        If dir <> "" Then Directory.CreateDirectory(dir)
        Dim tmp = target & "." & Guid.NewGuid().ToString("N") & ".tmp"
        File.WriteAllText(tmp, text)
        Try
            For attempt = 1 To 10
                Try
                    If File.Exists(target) Then File.Replace(tmp, target, Nothing) Else File.Move(tmp, target)
                    Return
                Catch ex As IOException When attempt < 10
                    Threading.Thread.Sleep(20) ' the other run got there first: try again
                End Try
            Next
        Finally
            If File.Exists(tmp) Then File.Delete(tmp)
        End Try
    End Sub
End Module

' A fault in the input: reported as one ERROR line, and no output file is written.
Public Class Fault
    Inherits Exception
    Sub New(msg As String)
        MyBase.New(msg)
    End Sub
End Class
