' The start: plays the host's part. Opens the SQLite database (created from the schema in Schema/*.sql when
' absent), builds the host objects for a company and an operator, creates the program named on the command
' line (FRMCSGCHI by default, or FRMCSGCH2), calls its Init with the launch parameter and runs it.
' Arguments: [FRMCSGCHI|FRMCSGCH2] [/db:file] [/ditta:code] [/op:operator] [/param:launch parameter]
' The database file may also be named by the environment variable SYTAVAN_DB (default sytavan.db).
Imports System.IO
Imports Mono.Data.Sqlite

Public Module Program
    Public Sub Main(ByVal args() As String)
        Application.EnableVisualStyles()
        Dim frm As Form = Avvia(args)
        If frm IsNot Nothing Then Application.Run(frm)
    End Sub

    Public Function Avvia(ByVal args() As String) As Form
        Dim strProg As String = "FRMCSGCHI"
        Dim strDb As String = Environment.GetEnvironmentVariable("SYTAVAN_DB")
        Dim strDitta As String = "PROVA"
        Dim strOpnome As String = "admin"
        ' Without a launch parameter the host hands the program no parameter object (FRMCSGCHI then loads its filter list).
        Dim oParam As CLE__CLDP = Nothing
        For Each strArg As String In args
            If strArg.StartsWith("/db:") Then
                strDb = strArg.Substring(4)
            ElseIf strArg.StartsWith("/ditta:") Then
                strDitta = strArg.Substring(7)
            ElseIf strArg.StartsWith("/op:") Then
                strOpnome = strArg.Substring(4)
            ElseIf strArg.StartsWith("/param:") Then
                oParam = New CLE__CLDP
                oParam.strParam = strArg.Substring(7)
            Else
                strProg = strArg.ToUpper
            End If
        Next
        If String.IsNullOrEmpty(strDb) Then strDb = "sytavan.db"

        Dim bNuovo As Boolean = Not File.Exists(strDb)
        Dim oConn As New SqliteConnection("Data Source=" & strDb)
        oConn.Open()
        If bNuovo Then CreaDatabase(oConn)

        Dim oApp As New CLE__APP(oConn, strDitta, strOpnome)
        Dim oMenu As New CLE__MENU(oApp)
        Select Case strProg
            Case "FRMCSGCH2"
                Dim frm As New FRMCSGCH2
                If Not frm.Init(oMenu, oParam, strDitta) Then Return Nothing
                Return frm
            Case Else
                Dim frm As New FRMCSGCHI
                If Not frm.Init(oMenu, oParam, strDitta) Then Return Nothing
                Return frm
        End Select
    End Function

    ''' <summary>Runs the schema scripts embedded from Schema/*.sql, in name order.</summary>
    Public Sub CreaDatabase(ByVal oConn As IDbConnection)
        Dim asm As Reflection.Assembly = GetType(Program).Assembly
        Dim strNomi() As String = asm.GetManifestResourceNames().Where(Function(s) s.EndsWith(".sql")).OrderBy(Function(s) s).ToArray()
        For Each strNome As String In strNomi
            Using rd As New StreamReader(asm.GetManifestResourceStream(strNome))
                Using cmd As IDbCommand = oConn.CreateCommand()
                    cmd.CommandText = rd.ReadToEnd()
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
    End Sub
End Module
