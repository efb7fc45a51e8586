''' <summary>
''' Dati dell'azienda (APP_CONFIG), stato della licenza e comuni di lavoro.
''' </summary>
Public Module InfoAzienda

    Public _cAppConfig As dbutility.CalriRia.Database.Mapping.APP_CONFIG

    ''' <summary>Parte come demo: solo i controlli della licenza lo cambiano.</summary>
    Public FlagVersioneDemo As Boolean = True

    ''' <summary>Licenza dell'anno rinnovata: permette lo scarico degli archivi dal web.</summary>
    Public FlaAbilitaScaricoArchivi As Boolean = False

    Public DecodificaTipoLicenza As String = ""

    ''' <summary>Id dei comuni di lavoro, separati da virgola.</summary>
    Public IdComuniLavoro As String = ""

    ''' <summary>Id delle province dei comuni di lavoro, separati da virgola.</summary>
    Public IdProvinciaLavoro As String = ""

End Module
