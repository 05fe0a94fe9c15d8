' Holds the program's shared state as public module members: the signed-in user and their
' permissions, company details, slots for handing values between screens, report parameters and
' one report engine instance. A module's members need no qualifier, so any code in the project
' reads and writes these fields directly. What a field holds therefore depends on which caller set
' it last. Alongside the fields are setting-name constants, three enumerations, a permission
' structure and a small value/display pair class. PrtReport in modReport writes the Report* fields
' just before it opens its report dialog.
Imports C1.C1Report
Imports System.Reflection

Module modGlobalVal
    
    Public Const ProgramName As String = "LightERP"

    Public MsgStr As String

    ''' <summary>
    ''' Both flags start as False, so reading them before any connection or login attempt gives the
    ''' same result as a failed one.
    ''' </summary>
    Public DbConnectStatus As Boolean

    Public LoginTryResult As Boolean

    ''' <summary>
    ''' Stays 0 until assigned.
    ''' </summary>
    Public UPkey As Integer

    ''' <summary>
    ''' Uid, Ups and Unm have no initializer and stay Nothing until assigned, while UTel and UTelExt
    ''' start as "". VB's = operator treats Nothing as equal to "", so comparisons behave the same
    ''' for both kinds, but calling a member such as Length on an unset one throws.
    ''' </summary>
    Public Uid As String

    Public Ups As String

    Public Unm As String

    Public UTel As String = ""
    Public UTelExt As String = ""

    ''' <summary>
    ''' An Integer, not a Boolean, and 0 until assigned.
    ''' </summary>
    Public UAdmin As Integer = 0


    ''' <summary>
    ''' Holds DateTime.MinValue until assigned, so an unset login or logout time is distinguishable
    ''' from a real one.
    ''' </summary>
    Public ULoginDateTime As DateTime

    Public ULogoutDateTime As DateTime

    ''' <summary>
    ''' None of the formSend* fields has an initializer. The strings are Nothing and
    ''' formSendSlipType is SLIP_TYPE_NONE (0) until assigned, and each keeps its last value until
    ''' overwritten.
    ''' </summary>
    Public formSendKey As String
    Public formSendName As String
    Public formSendSlipType As enumSlipTypeCode
    Public formSendSlipDate As String
    Public formSendSlipNo As String
    Public formSendSlipSubKey As String
    Public formSendSlipGdsCode As String 'AS실적 추가

    ''' <summary>
    ''' The slots are numbered 1–9 and then A–F, which gives fifteen send values; the receive block
    ''' runs 1–9 and then A–N, which gives twenty-three. Each one starts as "" so an unset slot
    ''' reads as empty, and nothing here clears a slot after use, so a value from an earlier
    ''' exchange remains until overwritten.
    ''' </summary>
    Public SendValue1 As String = ""
    Public SendValue2 As String = ""
    Public SendValue3 As String = ""
    Public SendValue4 As String = ""
    Public SendValue5 As String = ""
    Public SendValue6 As String = ""
    Public SendValue7 As String = ""
    Public SendValue8 As String = ""
    Public SendValue9 As String = ""
    Public SendValueA As String = ""
    Public SendValueB As String = ""
    Public SendValueC As String = ""
    Public SendValueD As String = ""
    Public SendValueE As String = ""
    Public SendValueF As String = ""

    ''' <summary>
    ''' With no initializer this is SLIP_TYPE_NONE (0) until set.
    ''' </summary>
    Public SendSlipType As enumSlipTypeCode

    Public ReciveValue1 As String = ""
    Public ReciveValue2 As String = ""
    Public ReciveValue3 As String = ""
    Public ReciveValue4 As String = ""
    Public ReciveValue5 As String = ""
    Public ReciveValue6 As String = ""
    Public ReciveValue7 As String = ""
    Public ReciveValue8 As String = ""
    Public ReciveValue9 As String = ""
    Public ReciveValueA As String = ""
    Public ReciveValueB As String = ""
    Public ReciveValueC As String = ""
    Public ReciveValueD As String = ""
    Public ReciveValueE As String = ""
    Public ReciveValueF As String = ""
    Public ReciveValueG As String = ""
    Public ReciveValueH As String = ""
    Public ReciveValueI As String = ""
    Public ReciveValueJ As String = ""
    Public ReciveValueK As String = ""
    Public ReciveValueL As String = ""
    Public ReciveValueM As String = ""
    Public ReciveValueN As String = ""

    ''' <summary>
    ''' The quoted string, not the constant's name, is the setting key. Most values equal the name
    ''' without its REGKEY_ prefix, but not all: REGKEY_REGISTRYPATH is "SOFTWARE", and the groups
    ''' noted below differ too. Renaming a constant is harmless, but changing its string changes the
    ''' key.
    ''' </summary>
    Public Const REGKEY_VIEW_TOOLBAR As String = "VIEW_TOOLBAR"
    Public Const REGKEY_LAST_USERID_KEEP As String = "LAST_USERID_KEEP"
    Public Const REGKEY_LAST_USERID As String = "LAST_USERID"
    Public Const REGKEY_LOGO_FILE_PATH As String = "LOGO_FILE_PATH"

    Public Const REGKEY_REGISTRYPATH As String = "SOFTWARE"

    Public Const REGKEY_DATABASEPATH As String = "DATABASEPATH"
    Public Const REGKEY_DATABASEPORT As String = "DATABASEPORT"

    Public Const REGKEY_DATABASENAME As String = "DATABASENAME"

    Public Const REGKEY_DATABASEBACKUPPATH As String = "DATABASEBACKUPPATH"

    Public Const REGKEY_INSTALLDATE As String = "INSTALLDATE"

    Public Const REGKEY_APPVERSION As String = "APPVERSION"

    Public Const REGKEY_STARTUP_CLIENTLISTVIEW As String = "STARTUP_CLIENTLISTVIEW"
    Public Const REGKEY_STARTUP_CLIENTLISTTYPE As String = "STARTUP_CLIENTLISTTYPE"

    Public Const REGKEY_SLIP_MECH_UNIT_PRICE_TAX As String = "SLIP_MECH_UNIT_PRICE_TAX"
    Public Const REGKEY_SLIP_NORRAVIA_UNIT_PRICE_TAX As String = "SLIP_NORRAVIA_UNIT_PRICE_TAX"

    Public Const REGKEY_NOAUTOVIEW_UPDATE_HISTORY As String = "NOAUTOVIEW_UPDATE_HISTORY"

    Public Const REGKEY_PRINT_SELECT As String = "PRINT_SELECT"

    Public Const REGKEY_SLIP_PAPER_TYPE As String = "SLIP_PAPER_TYPE"
    Public Const REGKEY_TAX_PAPER_TYPE As String = "TAX_PAPER_TYPE"
    Public Const REGKEY_REPORT_PAPER_TYPE As String = "REPORT_PAPER_TYPE"

    Public Const REGKEY_NOT_SLIP_PRINT_MISUMIJI As String = "NOT_SLIP_PRINT_MISUMIJI"
    Public Const REGKEY_NOT_SLIP_PRINT_TAX As String = "NOT_SLIP_PRINT_TAX"
    Public Const REGKEY_PRINT_BARCODE_MECH As String = "PRINT_BARCODE_MECH"
    Public Const REGKEY_PRINT_QR2DBARCODE_MECH As String = "PRINT_QR2DBARCODE_MECH"
    Public Const REGKEY_SLIP_MECH_MEMO1 As String = "SLIP_MECH_MEMO1"
    Public Const REGKEY_SLIP_MECH_MEMO2 As String = "SLIP_MECH_MEMO2"
    Public Const REGKEY_SLIP_MECH_MEMO3 As String = "SLIP_MECH_MEMO3"

    Public Const REGKEY_SLIP_ORD_MEMO1 As String = "SLIP_ORD_MEMO1"
    Public Const REGKEY_SLIP_ORD_MEMO2 As String = "SLIP_ORD_MEMO2"

    Public Const REGKEY_SLIP_PRINTMECHMARGIN_LEFT As String = "SLIP_PRINTMECHMARGIN_LEFT"
    Public Const REGKEY_SLIP_PRINTMECHMARGIN_TOP As String = "SLIP_PRINTMECHMARGIN_TOP"
    Public Const REGKEY_SLIP_DETAIL_GRID_FONTNAME As String = "SLIP_DETAIL_GRID_FONTNAME"
    Public Const REGKEY_SLIP_DETAIL_GRID_FONTSIZE As String = "SLIP_DETAIL_GRID_FONTSIZE"
    Public Const REGKEY_REPORT_GRID_FONTNAME As String = "REPORT_GRID_FONTNAME"
    Public Const REGKEY_REPORT_GRID_FONTSIZE As String = "REPORT_GRID_FONTSIZE"
    Public Const REGKEY_CUSTOM_CONDITION_REPORT_VAL1 As String = "CUSTOM_CONDITION_REPORT_VAL1"
    Public Const REGKEY_CUSTOM_CONDITION_REPORT_VAL2 As String = "CUSTOM_CONDITION_REPORT_VAL2"
    Public Const REGKEY_CUSTOM_CONDITION_REPORT_VAL3 As String = "CUSTOM_CONDITION_REPORT_VAL3"
    Public Const REGKEY_CUSTOM_CONDITION_REPORT_VAL4 As String = "CUSTOM_CONDITION_REPORT_VAL4"

    Public Const REGKEY_SLIP_AUTOPRINTMECH As String = "SLIP_AUTOPRINTMECH"
    Public Const REGKEY_SLIP_PRINTPREVIEWMECH As String = "SLIP_PRINTPREVIEWMECH"
    Public Const REGKEY_SLIP_MECH_PRINT단가 As String = "SLIP_MECH_PRINT단가"
    Public Const REGKEY_SLIP_MECH_PRINT소계 As String = "SLIP_MECH_PRINT소계"
    Public Const REGKEY_SLIP_MECH_PRINT합계 As String = "SLIP_MECH_PRINT합계"
    Public Const REGKEY_SLIP_MECH_PRINT합계포함 As String = "SLIP_MECH_PRINT합계포함"
    Public Const REGKEY_SLIP_MECH_PRINT박스인쇄 As String = "SLIP_MECH_PRINT박스인쇄"
    Public Const REGKEY_SLIP_MECH_PRINT박스잔량인쇄 As String = "SLIP_MECH_PRINT박스잔량인쇄"

    Public Const REGKEY_SLIP_MECH_LASTUNITPRICE As String = "SLIP_MECH_LASTUNITPRICE"
    Public Const REGKEY_SLIP_NORRAVIA_LASTUNITPRICE As String = "SLIP_NORRAVIA_LASTUNITPRICE"

    Public Const REGKEY_SLIP_AUTOPRINTMEIP As String = "SLIP_AUTOPRINTMEIP"
    Public Const REGKEY_SLIP_PRINTPREVIEWMEIP As String = "SLIP_PRINTPREVIEWMEIP"

    Public Const REGKEY_SLIP_AUTOPRINTBUYORDER As String = "SLIP_AUTOPRINTBUYORDER"
    Public Const REGKEY_SLIP_PRINTPREVIEWBUYORDER As String = "SLIP_PRINTPREVIEWBUYORDER"

    ''' <summary>
    ''' Unlike the neighbouring pairs, these values put an underscore after AUTOPRINT and
    ''' PRINTPREVIEW, so the strings must be used exactly as written.
    ''' </summary>
    Public Const REGKEY_SLIP_AUTOPRINTPRODUCTIONREQUEST As String = "SLIP_AUTOPRINT_PRODUCTIONREQUEST"
    Public Const REGKEY_SLIP_PRINTPREVIEWPRODUCTIONREQUEST As String = "SLIP_PRINTPREVIEW_PRODUCTIONREQUEST"

    Public Const REGKEY_SLIP_AUTOPRINTGDSOUT As String = "SLIP_AUTOPRINTGDSOUT"
    Public Const REGKEY_SLIP_PRINTPREVIEWGDSOUT As String = "SLIP_PRINTPREVIEWGDSOUT"

    ''' <summary>
    ''' These values drop the underscore that the constant names have, e.g. "SLIPPRINTERNAME".
    ''' </summary>
    Public Const REGKEY_SLIP_PRINTERNAME As String = "SLIPPRINTERNAME"
    Public Const REGKEY_RPT_PRINTERNAME As String = "RPTPRINTERNAME"

    Public Const REGKEY_FIND_GDS_HIDE_DANJONG As String = "FIND_GDS_HIDE_DANJONG"

    ''' <summary>
    ''' PrtReport fills ReportName, ReportPara1, ReportPara2 and ReportUserData1–4 before it shows
    ''' the report dialog. ReportQuery is not set there.
    ''' </summary>
    Public ReportName As String
    Public ReportQuery As String
    Public ReportPara1 As String
    Public ReportPara2 As String
    Public ReportUserData1 As String
    Public ReportUserData2 As String
    Public ReportUserData3 As String
    Public ReportUserData4 As String

    ''' <summary>
    ''' A single report object is created when the module's fields are initialized and shared by
    ''' every caller. Declaring it WithEvents lets handlers in this module attach with a Handles
    ''' clause.
    ''' </summary>
    Public WithEvents cReport As New C1.C1Report.C1Report
    Public PrintPreviewType As Boolean = False '지우면 안됨?


    ''' <summary>
    ''' These values omit the MAIL_ segment of the constant names, e.g. REGKEY_MAIL_SMTP_PORT is
    ''' "SMTP_PORT".
    ''' </summary>
    Public Const REGKEY_MAIL_SMTP_ADDR As String = "SMTP_ADDR"
    Public Const REGKEY_MAIL_SMTP_PORT As String = "SMTP_PORT"
    Public Const REGKEY_MAIL_SMTP_USERNAME As String = "SMTP_USERNAME"
    Public Const REGKEY_MAIL_SMTP_USERPASS As String = "SMTP_USERPASS"
    Public Const REGKEY_MAIL_SMTP_AUTHENTICATION_TYPE As String = "SMTP_AUTHENTICATION_TYPE"
    Public Const REGKEY_MAIL_SMTP_SECURITY_TYPE As String = "SMTP_SECURITY_TYPE"
    Public Const REGKEY_MAIL_SMTP_RETURN_MAIL_ADDR As String = "SMTP_RETURN_MAIL_ADDR"


    ''' <summary>
    ''' StructureUserPermission is a value type, so every flag starts False, which denies everything
    ''' until set. Copying UserPermission into a local variable copies it, and changing the copy
    ''' leaves this global unchanged.
    ''' </summary>
    Public UserPermission As StructureUserPermission = New StructureUserPermission()

    ''' <summary>
    ''' Unlike the constants above, these are variables filled from the running application's
    ''' assembly attributes when the module initializes, so they can also be reassigned at run time.
    ''' </summary>
    Public REGKEY_APPNAME As String = Application.ProductName.ToString()
    Public REGKEY_APPVER As String = Application.ProductVersion.ToString

    ''' <summary>
    ''' The folder the executable was started from, captured once at initialization.
    ''' </summary>
    Public REGKEY_APPPATH As String = Application.StartupPath

    ''' <summary>
    ''' The CM* fields have no initializers and stay Nothing until assigned.
    ''' </summary>
    Public CMNAME As String
    Public CMNUM As String
    Public CMOWNER As String
    Public CMADDR As String
    Public CMCONDITIONS As String
    Public CMTYPE As String
    Public CMTEL As String
    Public CMFAX As String
    Public CMEMAIL As String
    Public CMBANK As String

    Public CMREGKEY As String
    Public CMREGSTATUS As String
    Public CMREGDATE As String

    ''' <summary>
    ''' Holds 0 until assigned.
    ''' </summary>
    Public SlipPaperTypeNumber As Integer

    ''' <summary>
    ''' Member 0 is None in this enumeration and the next, so a field of either type that was never
    ''' assigned reads as None.
    ''' </summary>
    Public Enum enumSMTP_SECURITY_TYPE
        None = 0
        NormalPassword = 1
        CryptographPass = 2
        KerberosGSSAPI = 3
        NTLM = 4
    End Enum

    Public Enum enumAUTHENTICATION_TYPE
        None = 0
        STARTTLS = 1
        SSLTLS = 2
    End Enum

    ''' <summary>
    ''' Every member has an explicit value, 0 through 16, so adding or reordering members doesn't
    ''' shift existing numbers. SLIP_TYPE_NONE is 0, the default for unassigned fields such as
    ''' formSendSlipType and SendSlipType.
    ''' </summary>
    Public Enum enumSlipTypeCode
        SLIP_TYPE_NONE = 0
        SLIP_TYPE_NORRAVIA = 1
        SLIP_TYPE_MECH = 2
        SLIP_TYPE_MONEY_IN = 3
        SLIP_TYPE_MONEY_OUT = 4
        SLIP_TYPE_NORRAVIA_RETURN = 5
        SLIP_TYPE_MECH_RETURN = 6
        SLIP_TYPE_PRODUCTION_REQUEST = 7 '생산의뢰서
        SLIP_TYPE_PRODUCTION_COMPLETE = 8 '생산완료서
        SLIP_TYPE_DAMAGE = 9 '파손서
        SLIP_TYPE_DISCARD = 10  '폐기서
        SLIP_TYPE_AS = 11  'AS실적
        SLIP_TYPE_TAX = 12  'A4계산서
        SLIP_TYPE_ORDER = 13
        SLIP_TYPE_STORAGE_OUT = 14
        SLIP_TYPE_STORAGE_IN = 15
        SLIP_TYPE_ESTIMATE = 16
    End Enum


    ''' <summary>
    ''' A plain set of Boolean flags with no logic of its own. A new instance has every flag False.
    ''' </summary>
    Public Structure StructureUserPermission
        Public P_ADMIN As Boolean
        Public P_SLIP_매출_VIEW As Boolean
        Public P_SLIP_매출_ADD As Boolean
        Public P_SLIP_매출_MOD As Boolean
        Public P_SLIP_매출_DEL As Boolean
        Public P_SLIP_매입_VIEW As Boolean
        Public P_SLIP_매입_ADD As Boolean
        Public P_SLIP_매입_MOD As Boolean
        Public P_SLIP_매입_DEL As Boolean
        Public P_SLIP_구매발주_VIEW As Boolean
        Public P_SLIP_구매발주_ADD As Boolean
        Public P_SLIP_구매발주_MOD As Boolean
        Public P_SLIP_구매발주_DEL As Boolean
        Public P_SLIP_생산의뢰_VIEW As Boolean
        Public P_SLIP_생산의뢰_ADD As Boolean
        Public P_SLIP_생산의뢰_MOD As Boolean
        Public P_SLIP_생산의뢰_DEL As Boolean
        Public P_SLIP_생산완료_VIEW As Boolean
        Public P_SLIP_생산완료_ADD As Boolean
        Public P_SLIP_생산완료_MOD As Boolean
        Public P_SLIP_생산완료_DEL As Boolean
        Public P_SLIP_반품_VIEW As Boolean
        Public P_SLIP_반품_ADD As Boolean
        Public P_SLIP_반품_MOD As Boolean
        Public P_SLIP_반품_DEL As Boolean
        Public P_SLIP_출고_VIEW As Boolean
        Public P_SLIP_출고_ADD As Boolean
        Public P_SLIP_출고_MOD As Boolean
        Public P_SLIP_출고_DEL As Boolean
        Public P_SLIP_입금_VIEW As Boolean
        Public P_SLIP_입금_ADD As Boolean
        Public P_SLIP_입금_MOD As Boolean
        Public P_SLIP_입금_DEL As Boolean
        Public P_SLIP_출금_VIEW As Boolean
        Public P_SLIP_출금_ADD As Boolean
        Public P_SLIP_출금_MOD As Boolean
        Public P_SLIP_출금_DEL As Boolean
        Public P_BASE_INFO_VIEW As Boolean
        Public P_BASE_INFO_ADD As Boolean
        Public P_BASE_MECH_INFO_ADD As Boolean
        Public P_BASE_NORRAVIA_INFO_ADD As Boolean
        Public P_REPORTVIEW As Boolean
        Public P_REPORTPRINT As Boolean
        Public P_IMPORT As Boolean
        Public P_EXPORT As Boolean
    End Structure

    ''' <summary>
    ''' An immutable value/display pair. Windows Forms binding by member name reads public
    ''' properties, not fields, so CboValue and CboDisplay are the names a ValueMember or
    ''' DisplayMember would use.
    ''' </summary>
    Public Class ClsComboDataSource
        Private tmpCboValue As String
        Private tmpCboDisplay As String

        ''' <summary>
        ''' Stores both arguments as given, with no checks, so Nothing or "" is kept unchanged.
        ''' </summary>
        Public Sub New(ByVal strValue As String, ByVal strDisplay As String)
            tmpCboValue = strValue
            tmpCboDisplay = strDisplay
        End Sub
        Public ReadOnly Property CboValue() As String
            Get
                Return tmpCboValue
            End Get
        End Property
        Public ReadOnly Property CboDisplay() As String
            Get
                Return tmpCboDisplay
            End Get
        End Property


    End Class

End Module
