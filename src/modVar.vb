''' <summary>
''' Shared enums and values that the slip and report screens use.
''' </summary>
Module modVar

    ''' <summary>Whether a save writes a new record or updates the loaded one.</summary>
    Public Enum EnumSaveType
        TypeNewSave
        TypeUpdateSave
    End Enum

    ''' <summary>What the slip screen is doing: entering a new slip, modifying a loaded one, or searching.</summary>
    Public Enum SlipEditStatType
        SlipNewInput
        SlipModify
        SlipSearch
    End Enum

    ''' <summary>Where a slip goes in the day's slip list: a new entry, or the last one updated.</summary>
    Public Enum SlipListAddType
        AddNew
        AddLast
    End Enum

    ''' <summary>What RunQrySelect returns: 1 rows found, 0 none, -1 failure.</summary>
    Public Enum QRY_RESULT
        SERVER_CONNECT_ERR = -1
        NODATA = 0
        EXISTDATA = 1
    End Enum

    Public Const QUERY_SUCCESS As Integer = 1
    Public Const QUERY_NORESULT As Integer = 0
    Public Const QUERY_ERROR As Integer = -1

    ''' <summary>The bases a report can be totalled by; the first is the default.</summary>
    Public ReportResultBaseKeyArray() As String = {"품목별", "아이템별", "계정별", "그룹별"}

End Module
