' Stand-in for the outside traffic simulator that Start Simulation, Batch and the older editor
' run. It simulates nothing: it reads the master file and the five input tables it names, and
' writes into the output folder it names each output file the master file asks for, stating
' what it read. Arguments: the master file, then optionally the seed and the simulation time.
Imports System.IO

Module Program
    ''' <summary>Backslash paths, as the master file holds them, on any system.</summary>
    Function Local(ByVal path As String) As String
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    ''' <summary>The rows of a table file (after its description and header lines).</summary>
    Function Rows(ByVal path As String) As Integer
        If Not File.Exists(path) Then Return 0
        Return File.ReadAllLines(path).Skip(2).Count(Function(l) l.Trim() <> "")
    End Function

    Function Main(ByVal args() As String) As Integer
        Dim msf() As String = File.ReadAllLines(Local(args(0)))
        Dim line1() As String = msf(1).Split(New Char() {" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries)
        Dim routing_lines As Integer = {0, 2, 8}(CInt(line1(3)) - 1)
        ' The older editor's copy holds 33 lines and no routing lines.
        If msf.Length < 35 + routing_lines Then routing_lines = 0
        Dim item As Func(Of Integer, String) = Function(i) If(i + routing_lines < msf.Length, msf(i + routing_lines), "none")
        Dim in_fldr As String = Local(item(2))
        Dim out_fldr As String = Local(item(3))
        Dim sim_time As String = If(args.Length > 2, args(2), line1(0))
        Dim seed As String = If(args.Length > 1, args(1), "none")

        Dim plans As Integer = 0
        Dim file3 As String = in_fldr & Local(item(6))
        If File.Exists(file3) Then plans = CInt(File.ReadAllLines(file3)(1).Split(New Char() {" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries)(1))
        Dim report As String = "Simulation time: " & sim_time & vbLf & "Seed: " & seed & vbLf &
            "Nodes: " & Rows(in_fldr & Local(item(4))) & vbLf &
            "Links: " & Rows(in_fldr & Local(item(5))) & vbLf &
            "Signal plans: " & plans & vbLf &
            "O-D demands: " & Rows(in_fldr & Local(item(7))) & vbLf &
            "Incidents: " & Rows(in_fldr & Local(item(8))) & vbLf

        ' Runs a few seconds, so that Start Simulation's wait and Stop act on it.
        Threading.Thread.Sleep(3000)
        ' File 10 and File 28, then the optional outputs (Files 11-19, 25-27, 29, 30).
        For Each i As Integer In {13, 31, 14, 15, 16, 17, 18, 19, 20, 21, 22, 28, 29, 30, 32, 33}
            Dim name As String = Local(item(i))
            If name.ToLower() = "none" Then Continue For
            If Not Path.IsPathRooted(name) Then name = out_fldr & name
            Directory.CreateDirectory(Path.GetDirectoryName(name))
            File.WriteAllText(name, "Output of the simulator stand-in for " & args(0) & vbLf & report)
        Next
        Console.Write(report)
        Return 0
    End Function
End Module
