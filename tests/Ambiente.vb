Imports System.IO
Imports System.Reflection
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
    Private ReadOnly lTimer As New List(Of Timer)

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

    ''' <summary>Runs azione on the next modal dialog of type T once it is shown (ShowDialog runs its own loop).</summary>
    Public Function AlDialogo(Of T As Form)(ByVal azione As Action(Of T)) As Timer
        Dim tm As New Timer With {.Interval = 50}
        lTimer.Add(tm)
        AddHandler tm.Tick, Sub()
                                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                tm.Stop()
                                tm.Dispose()
                                azione(f)
                            End Sub
        tm.Start()
        Return tm
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each tm As Timer In lTimer
            tm.Dispose()
        Next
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


' What the host stand-ins write to the console (messages, programs run, reports) while it is alive; on Dispose it
' goes on to the previous output (the run's log).
Public Class Messaggi
    Implements IDisposable
    Private ReadOnly swOut As New StringWriter
    Private ReadOnly twPrev As TextWriter = Console.Out
    Public Sub New()
        Console.SetOut(swOut)
    End Sub
    Public ReadOnly Property Testo As String
        Get
            Return swOut.ToString
        End Get
    End Property
    Public ReadOnly Property Errori As String()
        Get
            Return swOut.ToString.Split({"[MSG "}, StringSplitOptions.None).Where(Function(m) m.StartsWith("Error]")).ToArray
        End Get
    End Property
    Public Sub Dispose() Implements IDisposable.Dispose
        Console.SetOut(twPrev)
        twPrev.Write(swOut.ToString)
    End Sub
End Class

' Helpers of the test classes for driving a form as a user would.
Public Module Aiuti
    Public Function Ctl(Of T As Control)(ByVal frm As Form, ByVal strNome As String) As T
        Return CType(frm.Controls.Find(strNome, True)(0), T)
    End Function

    ' A private control or field of a form (the designers declare most of them Private WithEvents).
    Public Function Membro(ByVal o As Object, ByVal strNome As String) As Object
        Dim bf As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = o.GetType().GetProperty(strNome, bf)
        If p IsNot Nothing Then Return p.GetValue(o)
        Return o.GetType().GetField(strNome, bf).GetValue(o)
    End Function

    ' What a user does in an editor: enters it, types, leaves it.
    Public Sub Digita(ByVal frm As FRM__CHIL, ByVal strCtl As String, ByVal strVal As String)
        Dim c As Control = Membro(frm, strCtl)
        c.Focus()
        c.Text = strVal
        frm.ValidaLastControl()
        Application.DoEvents()
    End Sub

    ' Runs a and returns what the host stand-ins wrote to the console meanwhile.
    Public Function Uscita(ByVal a As Action) As String
        Using msg As New Messaggi
            a()
            Application.DoEvents()
            Return msg.Testo
        End Using
    End Function
End Module
