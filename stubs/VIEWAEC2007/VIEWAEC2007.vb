' Stand-in for VIEWAEC2007.EXE, the maker's report viewer (not available here). The program starts
' it as "VIEWAEC2007.EXE /NotEdit /PDTOPEN" in the program folder after writing the report files
' (PFM/PFA layouts, PDT data, PZK/PZA drawings) there, and waits for it to close. The real viewer
' renders and prints them; this one only reads the PDT files in the current folder and reports what
' it was asked to show: for each PDT its title line, its number of lines and of layouts placed
' ("$0"/"$1" lines, each naming a .PFM layout, a .PZK drawing or both), and the names it uses that
' are neither a file in the folder nor a section of a .PFA or .PZA file (a section is a name line,
' its body, and "$E"). The report goes to standard output and to VIEWAEC2007.log in the same
' folder. Exits 0.
Module Viewer
    Function Main(ByVal args() As String) As Integer
        Dim folder As String = Environment.CurrentDirectory
        Dim report As New List(Of String)
        report.Add("VIEWAEC2007 " & String.Join(" ", args))
        Dim names As New List(Of String)(Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)))
        For Each pfa As String In names.Where(Function(n) n.ToUpper().EndsWith(".PFA") OrElse n.ToUpper().EndsWith(".PZA")).ToArray()
            Dim section As Boolean = True
            For Each l As String In File.ReadAllLines(Path.Combine(folder, pfa), System.Text.Encoding.Default)
                If section And l.Trim() <> "" Then names.Add(l.Trim().Split(" "c)(0))
                section = (l.Trim() = "$E")
            Next
        Next
        For Each name As String In names.Where(Function(n) n.ToUpper().EndsWith(".PDT")).OrderBy(Function(n) n.ToUpper())
            Dim lines As String() = File.ReadAllLines(Path.Combine(folder, name), System.Text.Encoding.Default)
            Dim layouts As String() = lines.Where(Function(l) l.StartsWith("$0 ") OrElse l.StartsWith("$1 ")).Select(Function(l) l.Substring(2).Trim()).ToArray()
            Dim missing As String() = layouts.SelectMany(Function(l) l.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)).Distinct().Where(Function(l) Not names.Any(Function(n) String.Equals(n, l, StringComparison.OrdinalIgnoreCase))).ToArray()
            report.Add(name & ": " & If(lines.Length > 0, lines(0), "") & "; " & lines.Length & " lines, " & layouts.Length & " layouts" &
                       If(missing.Length > 0, "; missing " & String.Join(" ", missing), ""))
        Next
        For Each l As String In report
            Console.WriteLine(l)
        Next
        File.WriteAllLines(Path.Combine(folder, "VIEWAEC2007.log"), report)
        Return 0
    End Function
End Module
