''' <summary>
''' Tracciati record degli editori per l'esportazione degli ordini (APP_TRACCIATORECORD).
''' </summary>
Public Module InfoTracciati

    Public ListaTracciati As New List(Of Strutture.TracciatiRecord.Editori.Tracciati)

End Module
