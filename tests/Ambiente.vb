Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A new database made from the program's schema, seeded by the test, on which the program is
''' started through its own start (Program.Avvia); message boxes and zooms answer from preset queues.</summary>
Public Class Ambiente
    Implements IDisposable

    Public Const DITTA As String = "PROVA"
    Public ReadOnly strDb As String = Path.Combine(Path.GetTempPath(), "sytavan-test-" & Guid.NewGuid().ToString("N") & ".db")
    Public ReadOnly Risposte As New Queue(Of Object)
    Public ReadOnly Scelte As New Queue(Of Object)
    Private ReadOnly oConn As SqliteConnection
    Private ReadOnly lForms As New List(Of Form)

    Public Sub New()
        CLE__APP.RisposteTest = Risposte
        NTSZOOM.ScelteTest = Scelte
        oConn = New SqliteConnection("Data Source=" & strDb)
        oConn.Open()
        Program.CreaDatabase(oConn)
        ' The company's settings and the operator "admin" (organigram code 1).
        Esegui("INSERT INTO tabanaz (codditt, tb_codanaz, tb_escomp) VALUES (@p0, @p0, 2026)", DITTA)
        Esegui("INSERT INTO tabpecs (codditt) VALUES (@p0)", DITTA)
        Esegui("INSERT INTO tabpeve (codditt) VALUES (@p0)", DITTA)
        Esegui("INSERT INTO organig (codditt, og_codorga, og_descont, og_opnome) VALUES (@p0, 1, 'Mario Rossi', 'admin')", DITTA)
        Esegui("INSERT INTO leads (codditt, le_codlead, le_descr1) VALUES (@p0, 7, 'Cliente Sette')", DITTA)
    End Sub

    Public Function Esegui(ByVal strSql As String, ByVal ParamArray args() As Object) As Integer
        Using cmd As SqliteCommand = Comando(strSql, args)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Valore(ByVal strSql As String, ByVal ParamArray args() As Object) As Object
        Using cmd As SqliteCommand = Comando(strSql, args)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Function Comando(ByVal strSql As String, ByVal args() As Object) As SqliteCommand
        Dim cmd As New SqliteCommand(strSql, oConn)
        For i As Integer = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, args(i))
        Next
        Return cmd
    End Function

    ''' <summary>Starts the program as the command line would, and shows it so that its first activation runs.</summary>
    Public Function Avvia(Of T As Form)(ByVal ParamArray args() As String) As T
        Dim frm As Form = Program.Avvia({"/db:" & strDb, GetType(T).Name}.Concat(args).ToArray())
        Assert.NotNull(frm)
        lForms.Add(frm)
        frm.Show()
        Application.DoEvents()
        Return CType(frm, T)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In lForms
            If Not frm.IsDisposed Then frm.Dispose()
        Next
        If CLE__APP.Corrente IsNot Nothing AndAlso CLE__APP.Corrente.Conn IsNot Nothing Then CLE__APP.Corrente.Conn.Close()
        oConn.Close()
        CLE__APP.RisposteTest = Nothing
        NTSZOOM.ScelteTest = Nothing
        Try
            File.Delete(strDb)
        Catch
        End Try
    End Sub
End Class
