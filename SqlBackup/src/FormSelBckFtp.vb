' A selection dialog lists backup file names as readable descriptions and returns the one the user
' picks. Each description is built from date and time fields inside the file name. Opening the
' form fills the list box and records which source entry each row came from. OK or a double-click
' maps the selected row back to its full file name. Callers read Esito to learn whether a choice
' was made, then read the name from Result.
Public Partial Class FormSelBckFtp
    ''' <summary>
    ''' Set to True only after OK finds a non-empty selection, so Result is meaningful only when
    ''' this is True.
    ''' </summary>
    Private m_bEsito As Boolean = False
    Private m_sResult As String = String.Empty

    Private m_objSourceFiles As New List(Of String)
    Private m_objRowIndex As New List(Of Integer)

    Public ReadOnly Property Esito() As Boolean
        Get
            Return m_bEsito
        End Get
    End Property
    Public ReadOnly Property Result() As String
        Get
            Return m_sResult
        End Get
    End Property

    ''' <summary>
    ''' With no list supplied, m_objSourceFiles stays empty and the list box shows no rows.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        LoadFtpFiles()

    End Sub
    Public Sub New(ByVal objSourceFiles As List(Of String))

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' This has to come before LoadFtpFiles, which reads m_objSourceFiles to build the rows.
        m_objSourceFiles = objSourceFiles
        LoadFtpFiles()

    End Sub

    Private Sub buttonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOk.Click
        m_sResult = String.Empty
        Try
            ' SelectedIndex is -1 when no row is picked, so Item throws and the empty result leads
            ' to the message below; the row index is mapped to its position in
            ' m_objSourceFiles through m_objRowIndex.
            m_sResult = m_objSourceFiles.Item(m_objRowIndex.Item(ListBoxBackup.SelectedIndex))
        Catch ex As Exception
            'do nothing
        End Try
        ' A failed lookup or an empty entry keeps the dialog open, and Esito stays False.
        If String.IsNullOrEmpty(m_sResult) = True Then
            MessageBox.Show("Nessuna selezione disponibile")
            Return
        End If
        m_bEsito = True

        Me.Close()
    End Sub

    Private Sub buttonCancel_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles buttonCancel.Click 'Cancel button 
        m_bEsito = False
        Me.Close()
    End Sub

    Private Sub ListBoxBackup_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxBackup.DoubleClick

        ' This reuses the OK handler, so a double-click is checked in exactly the same way.
        Me.buttonOk_Click(buttonOk, New EventArgs)

    End Sub

    Private Function LoadRiferimentoFiliale(ByVal sFilename As String, ByRef sResult As String) As Boolean
        If String.IsNullOrEmpty(sFilename) = True Then
            Return False
        End If

        ' Field 3 holds the date and field 4 the time. For "a_b_c_12345678_112233x", the date
        ' becomes "12/34/5678" and the time "11:22:33".
        Dim aCampi() As String = sFilename.Split("_"c)

        Dim sDataBckp As String = String.Empty
        ' Too few fields, or a field that is too short, throws here; the date stays empty and is
        ' left out of the description.
        Try
            sDataBckp = aCampi(3).Substring(0, 2) & _
                        "/" & _
                        aCampi(3).Substring(2, 2) & _
                        "/" & _
                        aCampi(3).Substring(4)
        Catch ex As Exception
            'do nothing
        End Try
        Dim sOraBckp As String = String.Empty
        Try
            sOraBckp = aCampi(4).Substring(0, 2) & _
                       ":" & _
                       aCampi(4).Substring(2, 2) & _
                       ":" & _
                       aCampi(4).Substring(4, 2)
        Catch ex As Exception
            'do nothing
        End Try

        Dim sDescrizione As String = "Backup"
        If String.IsNullOrEmpty(sDataBckp) = False Then
            If String.IsNullOrEmpty(sDescrizione) = False Then
                sDescrizione = sDescrizione & " "
            End If
            sDescrizione = sDescrizione & "del "
            sDescrizione = sDescrizione & sDataBckp
        End If
        If String.IsNullOrEmpty(sOraBckp) = False Then
            If String.IsNullOrEmpty(sDescrizione) = False Then
                sDescrizione = sDescrizione & " "
            End If
            sDescrizione = sDescrizione & sOraBckp
        End If

        sResult = sDescrizione

        ' Any non-empty name returns True, so a name that fails parsing still gets a row labelled
        ' just "Backup".
        Return True

    End Function
    Private Function LoadFtpFiles() As Boolean

        ListBoxBackup.Items.Clear()
        m_objRowIndex.Clear()

        ' Blank names add no row; m_objRowIndex keeps the m_objSourceFiles position of each list
        ' box row.
        For i As Integer = 0 To m_objSourceFiles.Count - 1

            If String.IsNullOrEmpty(m_objSourceFiles.Item(i).Trim) = False Then
                Dim sDescrizione As String = String.Empty

                ' The trimmed name is parsed, but Result later returns the untrimmed entry from
                ' m_objSourceFiles.
                If LoadRiferimentoFiliale(m_objSourceFiles.Item(i).Trim, sDescrizione) = True Then
                    
                    ListBoxBackup.Items.Add(sDescrizione)
                    m_objRowIndex.Add(i)

                End If

            End If

        Next
        Return True

    End Function

   
End Class
