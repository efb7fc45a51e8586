Imports System.Reflection

''' <summary>The user at the forms: a pilot for modal forms, its steps, and reflection on a form's own members.</summary>
Friend Module UtenteForm

    ' Plays the user of a modal form of the program or of SqlBackup: a timer takes the steps in turn (each step returns True
    ' once done) and closes the message boxes the form shows; after 60 s it closes what is open.
    Friend Class Pilota
        Private ReadOnly m_Passi As New Queue(Of Func(Of Form, Pilota, Boolean))
        Private WithEvents m_Timer As New Timer With {.Interval = 200}
        Private ReadOnly m_Inizio As Date = Date.Now
        Public Messaggi As Integer

        Public Shared Sub Esegui(ByVal oApri As Action, ByVal ParamArray aPassi As Func(Of Form, Pilota, Boolean)())
            Dim oPilota As New Pilota()
            For Each oPasso In aPassi
                oPilota.m_Passi.Enqueue(oPasso)
            Next
            oPilota.m_Timer.Start()
            Try
                oApri()
            Finally
                oPilota.m_Timer.Stop()
            End Try
        End Sub

        Private Sub m_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
            Dim aAperte As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
            For Each oForm As Form In aAperte
                If oForm.GetType().Name = "MessageBoxForm" Then
                    Messaggi += 1
                    oForm.Close()
                    Return
                End If
            Next
            Dim oModulo As Form = aAperte.LastOrDefault(Function(f) f.Visible AndAlso (f.GetType().Assembly Is GetType(SqlBackup.Backup).Assembly OrElse f.GetType().Assembly Is GetType(Calriria.BookMessageBox).Assembly))
            If Date.Now.Subtract(m_Inizio).TotalSeconds > 60 Then
                If oModulo IsNot Nothing Then oModulo.Close()
                Return
            End If
            If oModulo Is Nothing OrElse m_Passi.Count = 0 Then Return
            If m_Passi.Peek()(oModulo, Me) Then m_Passi.Dequeue()
        End Sub
    End Class

    Public Function Clicca(ByVal sTesto As String) As Func(Of Form, Pilota, Boolean)
        Return Function(oForm, oPilota)
                   Dim oBottone As Button = Controlli(oForm).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = sTesto AndAlso b.Visible AndAlso b.Enabled)
                   If oBottone Is Nothing Then Return False
                   oBottone.PerformClick()
                   Return True
               End Function
    End Function

    Public Function Scrivi(ByVal sNome As String, ByVal sTesto As String) As Func(Of Form, Pilota, Boolean)
        Return Function(oForm, oPilota)
                   Dim oCampo As Control = Controlli(oForm).FirstOrDefault(Function(c) c.Name = sNome AndAlso c.Visible)
                   If oCampo Is Nothing Then Return False
                   oCampo.Text = sTesto
                   Return True
               End Function
    End Function

    Public Function Messaggio(ByVal iQuanti As Integer) As Func(Of Form, Pilota, Boolean)
        Return Function(oForm, oPilota) oPilota.Messaggi >= iQuanti
    End Function

    Public Function Chiudi() As Func(Of Form, Pilota, Boolean)
        Return Function(oForm, oPilota)
                   oForm.Close()
                   Return True
               End Function
    End Function

    Public Function Controlli(ByVal oPadre As Control) As IEnumerable(Of Control)
        Return oPadre.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controlli(c)))
    End Function

    ''' <summary>Sets a member of one of the form's controls (the designer's WithEvents fields are properties).</summary>
    Public Sub Imposta(frm As Object, controllo As String, membro As String, valore As Object)
        Dim c = frm.GetType().GetProperty(controllo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm)
        c.GetType().GetProperty(membro).SetValue(c, valore)
    End Sub

    ''' <summary>Calls a private method of the form, as its handlers are called.</summary>
    Public Function Chiama(o As Object, metodo As String, ParamArray args As Object()) As Object
        Return o.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, args)
    End Function

    ''' <summary>The form's Cancella on the grid row whose column holds the value (the pilot closes its question, not a
    ''' No); returns the grid's rows that still hold it.</summary>
    Public Function CancellaRiga(frm As Form, sGriglia As String, sColonna As String, oValore As Object) As List(Of DataGridViewRow)
        Dim oGriglia = Controlli(frm).OfType(Of DataGridView)().First(Function(g) g.Name = sGriglia)
        Dim righe = Function() oGriglia.Rows.Cast(Of DataGridViewRow)().Where(Function(r) CStr(r.Cells(sColonna).Value) = CStr(oValore)).ToList()
        righe().First().Selected = True
        Pilota.Esegui(Sub() Chiama(frm, "TDel_Click", frm, EventArgs.Empty))
        Return righe()
    End Function

    ''' <summary>The book search (FrmRicercaLibro) the form opens: the book found by its ISBN, ticked, Conferma e Salva.</summary>
    Public Function ScegliLibro(frm As Form, isbn As String) As Func(Of Form, Pilota, Boolean)
        Return Function(f, p)
                   If f Is frm Then Return False
                   Controlli(f).First(Function(c) c.Name = "TxtISBN").Text = isbn
                   For Each m In {"CmdCerca_Click", "TSelezionaTutto_Click", "Tsalva_Click"}
                       Chiama(f, m, Nothing, EventArgs.Empty)
                   Next
                   Return True
               End Function
    End Function

End Module
