' Edits the note text for one field of a monthly expense closing, identified by closing id and
' year. Load derives a text column from the caller's field name, reads any existing note row, and
' remembers its id. Accept inserts or updates that row, then sets a matching flag on the
' CierreGastosMensuales row to mark whether the note is empty, and closes.
Imports DevExpress.XtraEditors

Public Class frmCierreGastosMensualesNotas
    ''' <summary>
    ''' The caller must set these three fields before the form loads, since CargaNotas reads them
    ''' there.
    ''' </summary>
    Public numIdCierre As Integer
    Public numAño As Integer
    Public strFieldName As String

    ''' <summary>
    ''' Stays 0 when no notes row exists, which makes nbAceptar insert rather than update.
    ''' </summary>
    Private nId As Integer = 0
    Private sCampo As String
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    Private Sub frmCierreGastosMensualesNotas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")

        CargaNotas()

    End Sub

    Private Sub CargaNotas()
        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow

        ' Every "num" is replaced, so strFieldName "numLuz" gives column "txtLuz".
        sCampo = Replace(strFieldName, "num", "txt")

        sSql = "SELECT numId," & sCampo & " FROM CierreGastosMensuales_Notas WHERE numIdCierre=" & numIdCierre & " AND numAño=" & numAño

        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then

            ' Only the first matching row is used.
            dr = dt.Rows(0)

            nId = dr("numId")
            memNotas.Text = objFunciones.QuitarNulo(dr(sCampo))

        End If
    End Sub

    Private Sub nbAceptar_Click(sender As Object, e As EventArgs) Handles nbAceptar.Click
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim Contador As Long
        Dim strSql As String

        Select Case nId

            Case 0 'Alta

                sCampos = "numId"
                ' The new row's numId comes from objFunciones.Contador for this table.
                Contador = objFunciones.Contador("CierreGastosMensuales_Notas", "A")
                sValores = Contador
                sCampos = sCampos & ",numAño"
                sValores = sValores & "," & numAño
                sCampos = sCampos & ",numIdCierre"
                sValores = sValores & "," & numIdCierre
                sCampos = sCampos & "," & sCampo
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"

                sSql = "INSERT INTO CierreGastosMensuales_Notas (" & sCampos & ") VALUES (" & sValores & ")"

            Case Else ' Edición

                sSql = "UPDATE CierreGastosMensuales_Notas Set " & sCampo & "='" & objFunciones.CaracterNoValido(memNotas.Text) & "' WHERE numId =" & nId


        End Select

        objFunciones.ExecuteSql(sSql)


        ' For sCampo "txtLuz" this builds the flag column "bLuzNotas".
        strSql = "b" & Replace(sCampo, "txt", "") & "Notas"
        ' The flag is 0 for empty text and 1 otherwise.
        If memNotas.Text = "" Then
            sSql = "UPDATE CierreGastosMensuales Set " & strSql & "=0 WHERE numID =" & numIdCierre
        Else
            sSql = "UPDATE CierreGastosMensuales Set " & strSql & "=1 WHERE numID =" & numIdCierre
        End If

        objFunciones.ExecuteSql(sSql)


        Close()

    End Sub

End Class
