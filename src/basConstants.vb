Option Strict Off
Option Explicit On

Imports System.Math

Module basConstants

    'DESCRIPTION:
    '-----------------------------------------------------------------------------------------------------------
    'This Module is allocated for DECLARING CONSTANTS which are used across the application.


    Public Const ADD_OK As Integer = 1
    Public Const CHANGE_OK As Integer = 2
    Public Const DELETE_OK As Integer = 4

    'the following are temporary and only mirror the names in basZENVODORConnexConstantsTemporary.
    Enum FormMode As Integer
        SEARCH_MODE = 1
        NEW_MODE = 2
        EDIT_MODE = 3
        MAKE_MODE = 4
    End Enum
    Enum SearchForms As Integer
        srchVENDOR = 1
        srchVENDORCONTACT = 2
        srchINSURANCE = 3
    End Enum

    'search constants
    Public Const SCE_CUSTOMER = "C"
    Public Const SCE_INSURANCE = "I"
    Public Const SCE_VENDOR = "V"
    Public Const SCE_CARDPROCESSOR = "P"
    Public Const SCE_EMPLOYEE = "E"
    Public Const SCE_COMPANY = "S"
    Public Const SCE_FLEET = "F"
    Public Const SCE_AGENT = "G"
    Public Const SCE_ADJUSTER = "A"
    Public Const SCE_LOCATION = "L"
    Public Const SCE_RESOURCE = "R"
    Public Const SCE_TOWING = "T"
    Public Const SCE_REFERRAL = "R"
    Public Const SCE_RENTAL = "R"
    Public Const SCE_LEGALENTITY = "L"
    Public Const SCE_PARTSSTATUS = "P"

    'form switch (primary form being shown)
    Public Const FL_FOLDER As Integer = 1           'blank dashboard
    Public Const FL_ARPAYMENT As Integer = 2        'Cash Receipt / AR Payment
    Public Const FL_APINVOICE As Integer = 3        'AP Invoice Entry
    Public Const FL_NONARPAYMENT As Integer = 4     'Non AR Spend Money
    Public Const FL_APVENDOR As Integer = 5         'AP Vendor Maintenance
    Public Const FL_DEPOSIT As Integer = 6          'Bank Deposit
    Public Const FL_CCBATCH As Integer = 7          'Credit Card Batch
    Public Const FL_LOCATION As Integer = 8         'Property Maintenance
    Public Const FL_INSURANCE As Integer = 9        'Insurance Company Maintenance
    Public Const FL_MARKET As Integer = 10          'Market Maintenance
    Public Const FL_LEGALENTITY As Integer = 11     'Legal Entity
    Public Const FL_RENTAL As Integer = 12          'Rental Source Maintenance
    Public Const FL_TOWING As Integer = 13          'Towing Source Maintenance
    Public Const FL_REFERRAL As Integer = 14        'Referral Source Maintenance
    Public Const FL_CUSTOMER As Integer = 15        'Customer Maintenance
    Public Const FL_BANK As Integer = 16            'Bank Account Maintenance
    Public Const FL_FLEET As Integer = 17           'Fleet Source Maintenance
    Public Const FL_PORETURN As Integer = 18        'Purchase Order Return
    Public Const FL_APBATCH As Integer = 19         'AP Payment batch
    Public Const FL_ARADJUST As Integer = 20        'AR Payment maint
    Public Const FL_COMPANYCREDITCARD As Integer = 21  'Company Credit Card

    'Employee Management
    Public Const FL_EMPLOYEE As Integer = 30        'Employee Dashboard
    Public Const FL_ABSENCE As Integer = 31         'Employee Absences
    Public Const FL_LOAN As Integer = 32            'Employee Loan
    Public Const FL_GARNISH As Integer = 33         'Employee Garnishment
    Public Const FL_PAYRATE As Integer = 34         'Payrate Maintenance
    Public Const FL_TRAINING As Integer = 35        'Employee Training
    Public Const FL_PERFREVIEW As Integer = 36      'Performance Review
    Public Const FL_EMPLOYEEITEM As Integer = 37    'Employee Item (pay and benefits)

    Public Const FL_FILECABINET As Integer = 60     'File Cabinet Maintenance

#Region "Global Variables"
    '****************************************************************************************************************
    Public gszAppName As String = "NEXconnex"
    ''' <summary>
    ''' Stays Nothing until a connection string is set. SQLSelectDT and SQLSelectDR test for Nothing
    ''' and return Nothing without touching the database, so an empty string here would not be
    ''' caught by that test.
    ''' </summary>
    Public gszConnectionstring As String = Nothing
    Public gszServerName As String = ""
    Public gszDataBaseName As String = ""
    Public gszReportPath As String = ""
    Public gszSerialNumber As String = ""
    Public gszRegisterDate As String = ""
    Public gszUserID As String = "CONV"
    Public gLocCode As String = ""
    Public gLocName As String = ""

#End Region

#Region "ZENVODORCollWebSvc Global Variables"

    '2016-03-09
    Public gszRaldeVioDirectory As String = String.Empty
    Public gszZENVODORConnexEndPoint As String = String.Empty
    Public gszZENVODORConnexCustCode As String = String.Empty

#End Region

#Region "Connecting to Web Service"

    '2017-09-25
    Public gszZENVODOREndPointUrl As String = My.Settings.ZENVODOREndPointUrl
    ''' <summary>
    ''' Starts as Nothing, so any call through it before a client is assigned raises
    ''' NullReferenceException.
    ''' </summary>
    Public gZENVODORCollService As ZENVODORCollWebSvc.iZENVODORCollHttp = Nothing

#End Region

End Module
