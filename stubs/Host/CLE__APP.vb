' Stand-in for the host program's application object CLE__APP (the surrounding business program's
' framework, not available here): company, operator, translation, message boxes, folders and the
' database connection that this module's entity uses.
Namespace SytaVan
    Public Class CLE__APP
        ''' <summary>Open connection to the program's database (SQLite file opened by the start).</summary>
        Public Property Conn As IDbConnection
        Public Property Ditta As String = ""
        ''' <summary>Name of the operator logged on (organigram look-up through CLE__MENU.RitornaCodorgaDaOpnome).</summary>
        Public Property User As String = ""

        ''' <summary>The application object last created (used by NTSZOOM and GestError when no form is at hand).</summary>
        Public Shared Property Corrente As CLE__APP
        ''' <summary>Set by a test: answers to the questions/input boxes, taken in order instead of showing anything
        ''' (DialogResult for the questions, String for InputBoxNew; an empty queue gives the default button / "").</summary>
        Public Shared Property RisposteTest As Queue(Of Object)

        Public Property InfoError As String = ""
        Public Property ErrorLogFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "SytaVan.errors.log")
        Public Property ServerDir As String = AppDomain.CurrentDomain.BaseDirectory
        Public Property NetDir As String = AppDomain.CurrentDomain.BaseDirectory
        Public Property ChildImageDir As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images")
        Public Property FormatImporti As String = "#,##0.00"
        Public Property FormatPrzUn As String = "#,##0.000"
        Public Property FormatQta As String = "#,##0.000"
        Public Property FormatSconti As String = "#,##0.00"

        Public Sub New(ByVal oConn As IDbConnection, ByVal strDitta As String, ByVal strUser As String)
            Conn = oConn
            Ditta = strDitta
            User = strUser
            Corrente = Me
        End Sub

        ''' <summary>Translation: this host has one language, the text is returned as written without the |...| markers
        ''' around the values put into it.</summary>
        Public Function Tr(ByVal oForm As Object, ByVal lId As Long, ByVal strText As String) As String
            Return strText?.Replace("|", "")
        End Function

        ' Shows a message box, or in a test takes the preset answer (and writes the message to stdout).
        Private Function Chiedi(ByVal strMsg As String, ByVal btn As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defBtn As MessageBoxDefaultButton, ByVal dDefault As DialogResult) As DialogResult
            If RisposteTest IsNot Nothing Then
                Dim d As DialogResult = dDefault
                If btn <> MessageBoxButtons.OK AndAlso RisposteTest.Count > 0 Then d = CType(RisposteTest.Dequeue(), DialogResult)
                Console.WriteLine("[MSG " & icon.ToString & "] " & strMsg & " -> " & d.ToString)
                Return d
            End If
            Return MessageBox.Show(strMsg, "SytaVan", btn, icon, defBtn)
        End Function

        Public Sub MsgBoxErr(ByVal strMsg As String)
            Chiedi(strMsg, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, DialogResult.OK)
        End Sub
        Public Sub MsgBoxInfo(ByVal strMsg As String)
            Chiedi(strMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, DialogResult.OK)
        End Sub
        Public Function MsgBoxInfoYesNo_DefNo(ByVal strMsg As String) As DialogResult
            Return Chiedi(strMsg, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, DialogResult.No)
        End Function
        Public Function MsgBoxInfoYesNo_DefYes(ByVal strMsg As String) As DialogResult
            Return Chiedi(strMsg, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, DialogResult.Yes)
        End Function
        Public Function MsgBoxInfoYesNoCancel_DefYes(ByVal strMsg As String) As DialogResult
            Return Chiedi(strMsg, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, DialogResult.Yes)
        End Function

        ''' <summary>Asks for a text (masked when bPassword); "" when cancelled.</summary>
        Public Function InputBoxNew(ByVal strPrompt As String, ByVal strDefault As String, Optional ByVal bPassword As Boolean = False) As String
            If RisposteTest IsNot Nothing Then
                Dim s As String = If(RisposteTest.Count > 0, CStr(RisposteTest.Dequeue()), "")
                Console.WriteLine("[INPUT] " & strPrompt & " -> " & If(bPassword, "***", s))
                Return s
            End If
            Using f As New Form, lb As New Label, ed As New TextBox, bOk As New Button, bAnn As New Button
                f.Text = "SytaVan" : f.FormBorderStyle = FormBorderStyle.FixedDialog : f.StartPosition = FormStartPosition.CenterScreen
                f.ClientSize = New Size(380, 130) : f.MinimizeBox = False : f.MaximizeBox = False
                lb.SetBounds(10, 10, 360, 50) : lb.Text = strPrompt
                ed.SetBounds(10, 65, 360, 22) : ed.Text = strDefault : ed.UseSystemPasswordChar = bPassword
                bOk.SetBounds(210, 97, 75, 25) : bOk.Text = "OK" : bOk.DialogResult = DialogResult.OK
                bAnn.SetBounds(295, 97, 75, 25) : bAnn.Text = "Annulla" : bAnn.DialogResult = DialogResult.Cancel
                f.Controls.AddRange(New Control() {lb, ed, bOk, bAnn})
                f.AcceptButton = bOk : f.CancelButton = bAnn
                If f.ShowDialog() <> DialogResult.OK Then Return ""
                Return ed.Text
            End Using
        End Function
    End Class
End Namespace
