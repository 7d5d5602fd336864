Namespace Common

    ''' <summary>
    ''' The contract the host calls on each document module. It covers menus and forms, entity edit,
    ''' trash and delete, licensing, numbering, document lists and accounting queries.
    ''' </summary>
    Public Interface IDocument
        Function GetEntityName() As String 'Ritorna il nome della classe.
        Function GetEntityDescription() As String 'Ritorna la descrizione dela classe.
        Function GetSubEntity() As List(Of SubEntity)
        Function GetMenuItemList() As List(Of DataPLAN_SDK.Common.ListViewItem)
        ''' <summary>
        ''' The host gets back a form to show, chosen by the clicked menu item's value.
        ''' </summary>
        Function MenuItemClick(ByVal value As String) As Windows.Forms.Form
        Sub UpDateFeature()

        'ENTITY
        Function EntityModify(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As Windows.Forms.DialogResult
        ''' <summary>
        ''' EntityModify and EntityTrash return a DialogResult the host can test. EntityDelete and
        ''' TrashUndo return nothing, so they can only report failure by throwing.
        ''' </summary>
        Function EntityTrash(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As Windows.Forms.DialogResult
        Sub EntityDelete(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long)
        Function TrashGetList() As DataPLAN_SDK.Data.Common.TrashDataTable
        Sub TrashUndo(ByVal SubEntityType As Integer, ByVal id As Long)
        Function RelationShipCheck(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As DataPLAN_SDK.Data.Common.RelationShipDataTable

        'LICENSE
        Function LicenseGetNumber() As String
        Function LicenseCheck(ByVal ShowForm As Boolean) As Boolean
        Function LicenseSetValue(ByVal EntityName As String, ByVal license As String) As Boolean
        Function LicenseGetCode() As String

        'TabPage
        Function GetTabPageOptions() As Windows.Forms.TabPage

        'DOCUMENTO
        Function DocumentGetLastNumber(ByVal SubEntityType As Integer, ByVal Year As Short) As Short
        ''' <summary>
        ''' Number and Year are Short, so document numbers and years cannot exceed 32767.
        ''' </summary>
        Function DocumentIsNumberPresent(ByVal SubEntityType As Integer, ByVal Number As Short, ByVal Year As Short, ByVal Id As Long) As Boolean
        Function DocumentGetList(ByVal Filter As Rules.Common.Document.SearchFilter) As Data.Common.DocumentDataTable
        ''' <summary>
        ''' Both the changed document's id and its owner document's id are passed, together with the
        ''' kind of change.
        ''' </summary>
        Sub DocumentChange(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal IdDocument As Long, ByVal OwnerDocumentId As Long, ByVal Action As DataPLAN_SDK.Rules.Common.Entity.EntityChangeAction)

        'TIPI DI DOCUMENTO
        Function DocumentGetType(ByVal PeopleEntityName As String) As Data.Common.DocumentTypeDetailsDataTable
        Function HystoryGetList(ByVal HistoryUsername As String, ByVal HistoryDateFrom As Date, ByVal HistoryDateTo As Date) As DataPLAN_SDK.Data.Security.Security_UserActionDataTable

        'CONTABILITY
        Function ContabilityDocumentEntityNameGetList(ByVal IdFlow As DataPLAN_SDK.Rules.Common.Contability.Flow, ByVal PeopleEntityName As String) As DataPLAN_SDK.Data.Common.ContabilityDocumentEntityNameDataTable 'Elenco di tutte le possibili tipologie di documento che possono essere inserite in contabilità.
        Function ContabilityDocumentGetList(ByVal filter As DataPLAN_SDK.Rules.Common.Contability.SearchFilter) As DataPLAN_SDK.Data.Common.ContabilityDocumentDataTable 'Effettua la ricerca di tutti i movimenti presenti in contabilità.
        Function ContabilityFirstNoteDocumentGetList(ByVal filter As DataPLAN_SDK.Rules.Common.Contability.SearchFilter) As DataPLAN_SDK.Data.Common.ContabilityFirstNoteDocumentDataTable 'Effettua la ricerca dei documenti primari delle varie note.
        ''' <summary>
        ''' IdDocument is an Integer here, while the other members take Long ids, so callers holding
        ''' a Long must narrow it.
        ''' </summary>
        Sub ContabilityTotalPayment(ByVal IdDocument As Integer, ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal Import As Double)
        'Ricalcola l'importo pagato per l'intera nota di accredito o di debito. Questo metodo è utile nel momento che per il singolo documento si necessita ricalcolare l'importo totale, senza passare dalla modifica di una voce della nota.

        Function DeadlineGetList() As DataPLAN_SDK.Data.Common.DeadlineDataTable
    End Interface

End Namespace
