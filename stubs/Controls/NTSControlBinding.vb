' Stand-in for the host framework's form data binding (behind CLN__STD.NTSFormAddDataBinding /
' NTSFormClearDataBinding): binds the NTS controls whose NTSDbField is "table.column" to a BindingSource.
Namespace SytaVan
    Public NotInheritable Class NTSControlBinding
        Private Sub New()
        End Sub

        ' Binds every NTS control under ctl whose NTSDbField table is the BindingSource's table.
        Public Shared Sub Add(ByVal bs As BindingSource, ByVal ctl As Control)
            Dim dt As DataTable = TableOf(bs.DataSource, bs.DataMember)
            Dim strTable As String = If(dt IsNot Nothing, dt.TableName, bs.DataMember)
            For Each c As Control In ctl.Controls
                Dim strProp As String = Nothing, strField As String = FieldOf(c, strProp)
                If strField <> "" AndAlso strField.Contains(".") Then
                    Dim aParts() As String = strField.Split("."c)
                    Dim strCol As String = aParts(aParts.Length - 1)
                    If String.Equals(aParts(0), strTable, StringComparison.OrdinalIgnoreCase) AndAlso
                       (dt Is Nothing OrElse dt.Columns.Contains(strCol)) Then
                        If dt IsNot Nothing Then strCol = dt.Columns(strCol).ColumnName
                        RemoveBinding(c)
                        Dim bMode As DataSourceUpdateMode = If(TypeOf c Is NTSLabel, DataSourceUpdateMode.Never,
                            If(TypeOf c Is NTSTextEditBase, DataSourceUpdateMode.OnValidation, DataSourceUpdateMode.OnPropertyChanged))
                        Dim b As New Binding(strProp, bs, strCol, True, bMode)
                        AddHandler b.Parse, AddressOf Binding_Parse
                        c.DataBindings.Add(b)
                    End If
                End If
                If c.HasChildren Then Add(bs, c)
            Next
        End Sub

        ' Removes the bindings of every NTS control under ctl.
        Public Shared Sub Clear(ByVal ctl As Control)
            For Each c As Control In ctl.Controls
                If FieldOf(c, Nothing) <> "" Then RemoveBinding(c)
                If c.HasChildren Then Clear(c)
            Next
        End Sub

        Private Shared Sub RemoveBinding(ByVal c As Control)
            Dim strProp As String = Nothing
            FieldOf(c, strProp)
            For i As Integer = c.DataBindings.Count - 1 To 0 Step -1
                If c.DataBindings(i).PropertyName = strProp Then c.DataBindings.RemoveAt(i)
            Next
        End Sub

        ' NTSDbField of an NTS control and the property bound to it ("" when not an NTS data control).
        Private Shared Function FieldOf(ByVal c As Control, ByRef strProp As String) As String
            If TypeOf c Is NTSTextEditBase Then
                strProp = "EditValue"
                Return DirectCast(c, NTSTextEditBase).NTSDbField
            ElseIf TypeOf c Is NTSCheckBox Then
                strProp = "EditValue"
                Return DirectCast(c, NTSCheckBox).NTSText.NTSDbField
            ElseIf TypeOf c Is NTSComboBox Then
                strProp = "SelectedValue"
                Return DirectCast(c, NTSComboBox).NTSDbField
            ElseIf TypeOf c Is NTSLabel Then
                strProp = "Text"
                Return DirectCast(c, NTSLabel).NTSDbField
            End If
            Return ""
        End Function

        Private Shared Function TableOf(ByVal oSource As Object, ByVal strMember As String) As DataTable
            If TypeOf oSource Is DataTable Then Return DirectCast(oSource, DataTable)
            If TypeOf oSource Is DataView Then Return DirectCast(oSource, DataView).Table
            If TypeOf oSource Is DataSet AndAlso DirectCast(oSource, DataSet).Tables.Contains(strMember) Then Return DirectCast(oSource, DataSet).Tables(strMember)
            If TypeOf oSource Is BindingSource Then
                Dim bsInner As BindingSource = DirectCast(oSource, BindingSource)
                Return TableOf(bsInner.DataSource, bsInner.DataMember)
            End If
            Return Nothing
        End Function

        ' Converts the editor's value to the column type (blank numbers are 0, blank dates are null).
        Private Shared Sub Binding_Parse(ByVal sender As Object, ByVal e As ConvertEventArgs)
            Dim t As Type = e.DesiredType
            If t Is Nothing OrElse t Is GetType(Object) Then Return
            Dim v As Object = e.Value
            If TypeOf v Is Date AndAlso t Is GetType(String) Then
                e.Value = DirectCast(DirectCast(sender, Binding).Control, Control).Text
            ElseIf v Is Nothing OrElse IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v).Trim = "" AndAlso t IsNot GetType(String)) Then
                If t Is GetType(String) Then
                    e.Value = ""
                ElseIf t.IsValueType AndAlso t IsNot GetType(Date) AndAlso t IsNot GetType(Boolean) Then
                    e.Value = Convert.ChangeType(0, t)
                Else
                    e.Value = DBNull.Value
                End If
            ElseIf Not t.IsInstanceOfType(v) Then
                e.Value = Convert.ChangeType(v, t, Globalization.CultureInfo.CurrentCulture)
            End If
        End Sub
    End Class
End Namespace
