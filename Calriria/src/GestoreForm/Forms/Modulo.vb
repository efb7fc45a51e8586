' Holds a module's ID, name, description, form name and type as a plain record filled from a
' DataView row. The two lookup functions set a RowFilter on the caller's DataView, copy the
' filtered rows into a table, and read the columns by position: 0 ID, 1 Nome, 2 Form, 3
' Descrizione, 4 Tipologia. The filter stays applied to the shared view afterwards, so later
' readers of that view see only the matching rows.
Namespace GestoreForm.Forms
    Public Class Modulo

        Private _ID As Integer
        Private _nome As String
        Private _descrizione As String
        Private _form As String
        Private _tipologia As String

        Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set(ByVal value As Integer)
                _ID = value
            End Set
        End Property

        Public Property Nome() As String
            Get
                Return _nome
            End Get
            Set(ByVal value As String)
                _nome = value
            End Set
        End Property

        Public Property Descrizione() As String
            Get
                Return _descrizione
            End Get
            Set(ByVal value As String)
                _descrizione = value
            End Set
        End Property

        Public Property Form() As String
            Get
                Return _form
            End Get
            Set(ByVal value As String)
                _form = value
            End Set
        End Property

        Public Property Tipologia() As String
            Get
                Return _tipologia
            End Get
            Set(ByVal value As String)
                _tipologia = value
            End Set
        End Property

        Public Shared Function findByName(ByVal name As String, ByVal dvModulo As DataView) As Modulo
            Dim risultato As New Modulo()
            ' Doubling single quotes keeps the name a literal in the filter expression, and
            ' Nothing becomes an empty string. Example: a'b gives the filter Nome = 'a''b'.
            Dim filtro As String = "Nome = '" & If(name, "").Replace("'", "''") & "'"
            dvModulo.RowFilter = filtro
            Dim dt As DataTable = dvModulo.ToTable()
            ' With no match the loop never runs, and a Modulo with ID 0 and Nothing strings is
            ' returned; with several matches the last row wins.
            For Each riga As DataRow In dt.Rows
                risultato.ID = Convert.ToInt32(riga(0))
                risultato.Nome = Convert.ToString(riga(1))
                risultato.Form = Convert.ToString(riga(2))
                risultato.Descrizione = Convert.ToString(riga(3))
                risultato.Tipologia = Convert.ToString(riga(4))
            Next
            Return risultato
        End Function

        ''' <summary>
        ''' Same lookup as findByName, but it matches the Form column instead of Nome.
        ''' </summary>
        Public Shared Function findByFormName(ByVal nomeForm As String, ByVal dvModulo As DataView) As Modulo
            Dim risultato As New Modulo()
            Dim filtro As String = "Form = '" & If(nomeForm, "").Replace("'", "''") & "'"
            dvModulo.RowFilter = filtro
            Dim dt As DataTable = dvModulo.ToTable()
            For Each riga As DataRow In dt.Rows
                risultato.ID = Convert.ToInt32(riga(0))
                risultato.Nome = Convert.ToString(riga(1))
                risultato.Form = Convert.ToString(riga(2))
                risultato.Descrizione = Convert.ToString(riga(3))
                risultato.Tipologia = Convert.ToString(riga(4))
            Next
            Return risultato
        End Function

    End Class
End Namespace
