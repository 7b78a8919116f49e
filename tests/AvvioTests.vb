' Starts the program through Program.Avvia on a temporary database path that does not exist yet,
' then checks that it opens FRMCSGCHI for company ALTRA and that the database now holds the
' nnchiam table; the file is deleted in Finally whatever happens.
Imports System.IO
Imports Mono.Data.Sqlite

Public Class AvvioTests
    <Fact>
    Public Sub Avvio_SuFileAssente_CreaIlDatabaseEApreLaGestioneChiamate()
        Dim strDb As String = Path.Combine(Path.GetTempPath(), "sytavan-avvio-" & Guid.NewGuid().ToString("N") & ".db")
        CLE__APP.RisposteTest = New Queue(Of Object)
        Try
            Dim frm As Form = Program.Avvia({"/db:" & strDb, "/ditta:ALTRA"})
            Assert.IsType(Of FRMCSGCHI)(frm)
            Assert.Equal("ALTRA", CType(frm, FRMCSGCHI).DittaCorrente)
            frm.Dispose()
            ' The program's own connection is closed first, so the file can be reopened here and
            ' then deleted.
            CLE__APP.Corrente.Conn.Close()
            Using oConn As New SqliteConnection("Data Source=" & strDb)
                oConn.Open()
                Using cmd As New SqliteCommand("SELECT COUNT(*) FROM sqlite_master WHERE name = 'nnchiam'", oConn)
                    Assert.Equal(1L, CLng(cmd.ExecuteScalar()))
                End Using
            End Using
        Finally
            CLE__APP.RisposteTest = Nothing
            File.Delete(strDb)
        End Try
    End Sub
End Class
