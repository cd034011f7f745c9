Imports System.Text

''' <summary>Writes test input files (GB2312, as the program reads them) into a fresh folder.</summary>
Friend Module TestFiles
    Public ReadOnly Gb2312 As Encoding = Encoding.GetEncoding("gb2312")

    Public Function NewFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "cltest", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Public Function Write(name As String, ParamArray lines() As String) As String
        Dim file = Path.Combine(NewFolder(), name)
        IO.File.WriteAllText(file, String.Join(vbCrLf, lines) & vbCrLf, Gb2312)
        Return file
    End Function
End Module
