' Partial form class, derived from FRM__CHIL, that holds public state other code can read or set:
' call parameters, a CLECSGCHI object, datasets with binding sources, a modification flag and a
' print code, plus disposal and two WithEvents controls.
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel


Partial Public Class FRMCSGCH2
    Inherits SytaVan.FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public oCleGchi As CLECSGCHI
    Public dsChia As System.Data.DataSet
    ''' <summary>
    ''' The four BindingSource fields are created when the form is constructed, while dsChia and
    ''' dsAttprevc stay Nothing until something assigns them.
    ''' </summary>
    Public dcChia As New BindingSource
    Public dsAttprevc As DataSet
    Public dcAttprevc As New BindingSource
    Public dcAttivitd As New BindingSource
    Public dcNnricambi As New BindingSource
    Public bChiamataModificata As Boolean = False
    Public nCodattpPerStampa As Integer = 0
    Public strChiamante As String = ""

    Private Moduli_P As Integer = 4096
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose(True) call and only if it was
        ' created; base disposal runs in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, any handlers declared with Handles on them attach
    ''' automatically whenever the field is assigned.
    ''' </summary>
    Public WithEvents pnTab1 As NTSPanel
    Public WithEvents grChia As NTSGrid

End Class
