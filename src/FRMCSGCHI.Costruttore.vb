' Sets up and tears down the FRMCSGCHI form. The constructor runs the base constructor and then
' assigns the module fields. Dispose releases the component container before handing off to the
' base class. The class also holds binding sources, a filter data set and Boolean flags as form
' state.
Imports System.drawing.design
Imports BE__FRWK
Imports System.ComponentModel

Imports BE__MENU
Imports BE__CZOO
Imports BE__BASN
Imports BE__BASE
Imports BECSGCHI

Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        ' These values are assigned after MyBase.New, so they replace any values set during base
        ' construction. Moduli_P gets 4096 and every other module field gets zero.
        Moduli_P = 4096
        ModuliExt_P = 0
        ModuliSup_P = 0
        ModuliSupExt_P = 0
        ModuliPtn_P = 0
        ModuliPtnExt_P = 0
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is true and it exists. The base Dispose
        ' runs in either case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form

    Friend WithEvents dcGchi As New BindingSource
    Friend WithEvents dcAttprevc As New BindingSource
    Friend WithEvents dcAttivit As New BindingSource
    Friend WithEvents dcAttivitd As New BindingSource
    Friend WithEvents dcNnricambi As New BindingSource

    Public strCaption As String = ""
    ''' <summary>
    ''' Starts at -1, which lies outside the non-negative range of WinForms tab indexes.
    ''' </summary>
    Dim lLastTabindex As Integer = -1


    Public bSalvaAttNoAsk As Boolean = False
    Public bCampiInizializzatiDaMatricola As Boolean = False
    Public bSaltaInizializzaCampiDaMatrprod As Boolean = False

    Public dsFilt As New DataSet
    Dim dcFilt As New BindingSource
    Public bInFormClosing As Boolean = False
    Public bSaltaValidazioneFatturato As Boolean = False
End Class
