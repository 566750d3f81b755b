Imports System.Xml.Serialization
Imports System.Security.Cryptography
Module CommonBAS
    Private Const abc = "02346789ABDEFGHKLMNOPQRSTVWXY"
    Public m_connConexiones As String = "\Conexiones.xml"
    Public Function GenerateID(Optional ByVal sPrefix As String = "DAT", Optional ByVal vDataSeed As String = "4") As String
        Dim c As String, intTmp As Single, uMax As Single = 0


        ' Runs five rounds. Each round appends a character from abc and a number from 6 to 28 to
        ' the growing ID.
        Do
            Randomize()
            intTmp = Int(Rnd() * Len(abc) + 1)   'contains one of Len(abc) possibilities
            c = vDataSeed & Mid$(abc, intTmp, 1)
            vDataSeed = c & Int(Rnd() * 23 + 6)  'these numbers have been randomly chosen (optional)
            uMax = uMax + 1
        Loop Until uMax > 4

        ' add prefix (up to 3 chars)
        If sPrefix <> Nothing Then
            ' The prefix is added in front only after the random part, uppercased and cut to three
            ' characters.
            vDataSeed = Left(UCase(sPrefix), 3) & vDataSeed
        End If

        ' return the new ID
        Return vDataSeed

    End Function

End Module
