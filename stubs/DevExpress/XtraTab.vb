' Stand-in for the DevExpress UI suite's tab control (DevExpress.XtraTab), not available here:
' a Windows Forms TabControl that reports page changes with the previous page.
Imports System.ComponentModel

Namespace DevExpress.XtraTab
    ''' <summary>
    ''' This stub's arguments carry only PrevPage, while DevExpress's TabPageChangedEventArgs also
    ''' carries the newly selected Page.
    ''' </summary>
    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevPage As XtraTabPage
        Public Sub New(ByVal oPrevPage As XtraTabPage)
            PrevPage = oPrevPage
        End Sub
    End Class
    Public Delegate Sub TabPageChangedEventHandler(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Private bInInit As Boolean
        Private pgPrev As XtraTabPage
        Private pgPending As XtraTabPage

        ' A page chosen before it is added (designer order) is selected at EndInit.
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                If bInInit OrElse value Is Nothing OrElse Not TabPages.Contains(value) Then
                    pgPending = value
                Else
                    SelectedTab = value
                End If
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            bInInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If pgPending IsNot Nothing AndAlso TabPages.Contains(pgPending) Then SelectedTab = pgPending
            pgPending = Nothing
            pgPrev = SelectedTabPage
            bInInit = False
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim pgOld As XtraTabPage = pgPrev
            pgPrev = SelectedTabPage
            If Not bInInit AndAlso pgOld IsNot Nothing AndAlso pgOld IsNot pgPrev Then RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(pgOld))
        End Sub
    End Class
End Namespace
