' Stand-in for the COM class Scripting.FileSystemObject (no COM here). Mono's CreateObject looks through the
' .dll/.exe files of the program's folder for a class whose ProgId (or full name) is the one asked for.
Namespace Scripting

    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        ' The file's version resource, as "major.minor.build.private"; "" when the file has none.
        Public Function GetFileVersion(FileName As String) As String
            Dim info As FileVersionInfo = FileVersionInfo.GetVersionInfo(FileName)
            If info.FileVersion Is Nothing Then Return ""
            Return String.Join(".", info.FileMajorPart, info.FileMinorPart, info.FileBuildPart, info.FilePrivatePart)
        End Function

    End Class

End Namespace
