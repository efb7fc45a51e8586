Namespace Strutture

''' <summary>
''' ANACLI0F.TIPO: every customer the program creates, counter customers included, gets 0.
''' </summary>
Public Enum TCliente
    Cliente = 0
End Enum

End Namespace

''' <summary>
''' Which discount fields UcSconti7 shows: SCCL for a supplier, SCFR for a customer.
''' </summary>
Public Enum eTipoSoggetto
    Fornitore
    Cliente
End Enum

Public Class OrdiniSQL
    ''' <summary>
    ''' FKStato of an order row; 100 is the restock order ("Ordine Da Riassortimento").
    ''' </summary>
    Public Enum STATO_ORDINE
        CARICATO = 100
    End Enum
End Class
