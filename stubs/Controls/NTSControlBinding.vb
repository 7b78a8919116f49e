' Stand-in for the host framework's form data binding (behind CLN__STD.NTSFormAddDataBinding /
' NTSFormClearDataBinding): binds the NTS controls whose NTSDbField is "table.column" to a BindingSource.
' A control shows its column again whenever the column changes in the current row; editors and check boxes write
' back themselves when they are validated or set by code (NTSTextEditBase, NTSCheckBox), combos when they change.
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
                        Dim bMode As DataSourceUpdateMode = If(TypeOf c Is NTSLabel OrElse TypeOf c Is NTSTextEditBase OrElse TypeOf c Is NTSCheckBox,
                            DataSourceUpdateMode.Never, DataSourceUpdateMode.OnPropertyChanged)
                        Dim b As New NTSBinding(strProp, bs, strCol, bMode, dt)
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
                If c.DataBindings(i).PropertyName = strProp Then
                    If TypeOf c.DataBindings(i) Is NTSBinding Then DirectCast(c.DataBindings(i), NTSBinding).Stacca()
                    c.DataBindings.RemoveAt(i)
                End If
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

        ' A binding that reads its column again when the column changes in the row its BindingSource is on.
        Private NotInheritable Class NTSBinding
            Inherits Binding
            Private ReadOnly dtTabella As DataTable

            Public Sub New(ByVal strProp As String, ByVal bs As BindingSource, ByVal strCol As String, ByVal bMode As DataSourceUpdateMode, ByVal dt As DataTable)
                MyBase.New(strProp, bs, strCol, True, bMode)
                dtTabella = dt
                If dt IsNot Nothing Then AddHandler dt.ColumnChanged, AddressOf Tabella_ColumnChanged
            End Sub

            Public Sub Stacca()
                If dtTabella IsNot Nothing Then RemoveHandler dtTabella.ColumnChanged, AddressOf Tabella_ColumnChanged
            End Sub

            Private Sub Tabella_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
                If Not String.Equals(e.Column.ColumnName, BindingMemberInfo.BindingField, StringComparison.OrdinalIgnoreCase) Then Return
                Dim drv As DataRowView = TryCast(If(BindingManagerBase Is Nothing OrElse BindingManagerBase.Count = 0, Nothing, BindingManagerBase.Current), DataRowView)
                If drv Is Nothing OrElse drv.Row IsNot e.Row Then Return
                If TypeOf Control Is NTSTextEditBase AndAlso DirectCast(Control, NTSTextEditBase).bScrive Then Return
                ReadValue()
            End Sub
        End Class
    End Class
End Namespace
