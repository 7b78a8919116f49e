' Database access of the entity CLECSGCHI: the host's connection (oApp.Conn), values always passed
' as parameters @p0, @p1 ... in the order given; dates are stored as 'yyyy-MM-dd HH:mm:ss' text, decimals as Double.
Partial Public Class CLECSGCHI
    Public oApp As CLE__APP
    Private oTrans As IDbTransaction

    Private Function DbCommand(ByVal strSql As String, ByVal args() As Object) As IDbCommand
        Dim cmd As IDbCommand = oApp.Conn.CreateCommand()
        cmd.CommandText = strSql
        cmd.Transaction = oTrans
        For i As Integer = 0 To args.Length - 1
            Dim p As IDbDataParameter = cmd.CreateParameter()
            p.ParameterName = "@p" & i
            Dim o As Object = If(args(i), DBNull.Value)
            If TypeOf o Is Date Then o = CDate(o).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            If TypeOf o Is Decimal Then o = CDbl(o)
            p.Value = o
            cmd.Parameters.Add(p)
        Next
        Return cmd
    End Function

    ''' <summary>Runs a query and returns its rows in a new DataTable named strTable.</summary>
    Friend Function DbTable(ByVal strTable As String, ByVal strSql As String, ByVal ParamArray args() As Object) As DataTable
        Dim dtt As New DataTable(strTable)
        Using cmd As IDbCommand = DbCommand(strSql, args)
            Using rd As IDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To rd.FieldCount - 1
                    Dim t As Type = rd.GetFieldType(i)
                    If t Is Nothing OrElse t Is GetType(Byte()) Then t = GetType(Object)
                    If t Is GetType(Long) Then t = GetType(Integer)
                    If t Is GetType(Double) Then t = GetType(Decimal)
                    dtt.Columns.Add(rd.GetName(i), t)
                Next
                While rd.Read()
                    Dim r As DataRow = dtt.NewRow()
                    For i As Integer = 0 To rd.FieldCount - 1
                        Dim v As Object = rd.GetValue(i)
                        If v Is Nothing OrElse v Is DBNull.Value Then
                            r(i) = DBNull.Value
                        Else
                            r(i) = Convert.ChangeType(v, dtt.Columns(i).DataType)
                        End If
                    Next
                    dtt.Rows.Add(r)
                End While
            End Using
        End Using
        dtt.AcceptChanges()
        Return dtt
    End Function

    ''' <summary>Runs a command that changes data; returns the rows touched.</summary>
    Friend Function DbExec(ByVal strSql As String, ByVal ParamArray args() As Object) As Integer
        Using cmd As IDbCommand = DbCommand(strSql, args)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>First column of the first row, or Nothing when there is no row or it is NULL.</summary>
    Friend Function DbScalar(ByVal strSql As String, ByVal ParamArray args() As Object) As Object
        Using cmd As IDbCommand = DbCommand(strSql, args)
            Dim o As Object = cmd.ExecuteScalar()
            If o Is DBNull.Value Then Return Nothing
            Return o
        End Using
    End Function

    Friend Sub DbBegin()
        oTrans = oApp.Conn.BeginTransaction()
    End Sub

    Friend Sub DbCommit()
        oTrans.Commit()
        oTrans = Nothing
    End Sub

    Friend Sub DbRollback()
        If oTrans Is Nothing Then Return
        oTrans.Rollback()
        oTrans = Nothing
    End Sub
End Class

' The entity's frame shared by its parts: the call's data set, the company and the event the forms handle.
Partial Public Class CLECSGCHI
    Public Event RemoteEvent As NTSRemoteEventHandler
    Public dsShared As DataSet
    Public strDittaCorrente As String = ""

    ''' <summary>Raises RemoteEvent synchronously (tags such as "NUOVONUOS:"); the handlers answer through the entity's fields.</summary>
    Friend Sub ThrowRemoteEvent(ByVal strTipoEvento As String, ByVal strMessage As String)
        Dim e As New NTSEventArgs(strTipoEvento, strMessage)
        RaiseEvent RemoteEvent(Me, e)
    End Sub
End Class
