' Holds application-wide session state and the database helpers that forms share. The helpers read
' the session fields directly: the current company is the branch key, and the warehouse and user
' keys are used the same way. So these fields must be set before calling any helper that filters
' on them. DOCTYPE numbers pick the rows used by the per-branch and per-warehouse number series,
' the print flags and the per-user printer settings. GetFirstConversion, UpdateDocPrintStatus and
' RetrievePrinterSettings open and close their own connection from My.Settings.DBCONN.
' GenerateCode runs on the caller's connection and optional transaction, and SetTransaction
' enlists the adapter's commands in that transaction. Errors are caught and shown in a critical
' message box, so callers get an empty, default, partial or False result instead of an exception.
Imports System.Data
Imports System.Data.SqlClient
Module Globals
    Public _image As Byte()
    ''' <summary>
    ''' Declared without a type, so it is Object. Its ToString value is the BRANCH_INDEXER filter
    ''' for the number series and the printer settings, and a Nothing value makes those helpers
    ''' throw inside their Try and report an error.
    ''' </summary>
    Public oCURRENT_COMPANY = Nothing
    Public IS_ADMIN As Boolean = False
    Public IS_ALLOW_MONITORING As Boolean = False
    ''' <summary>
    ''' Object holding the current user's key, which RetrievePrinterSettings uses as the
    ''' USER_INDEXER filter.
    ''' </summary>
    Public CURRENT_USER = Nothing
    Public sCURRENT_USER As String = ""

    Public sCurrentCompanyName As String = ""

    ''' <summary>
    ''' Object whose ToString value is the WAREHOUSE_INDEXER filter in GenerateCode, so each number
    ''' series belongs to one company and warehouse pair.
    ''' </summary>
    Public oCURRENT_WAREHOUSE = Nothing
    Public sReturn_Indexer As String = ""
    Public sReturn_Name As String = ""
    Public DATE_NEEDED_DAYS As Short = 0

    Enum LookupType
        None = 0
        PROJECTADDRawItem = 1
        PROJECTTemplates = 2
        PROJECTREQUESTLookupItem = 3
        SUBCONBILLINGLookup = 4

    End Enum
    Public currLookup As LookupType = LookupType.None

    Public login As frmLogin
    ''' <summary>
    ''' The numeric values are what the database stores. GenerateCode and RetrievePrinterSettings
    ''' join the enum into SQL as its integer, so DOCTYPE.PO becomes doctype=3. Renumbering an
    ''' existing member would detach it from stored rows, and because the numbering has gaps, a new
    ''' member needs a value that is not already in use.
    ''' </summary>
    Enum DOCTYPE
        None = 0
        Requests = 1
        RequestForQuotation = 2
        PO = 3
        RR = 5
        WHTransfer = 6
        PHYSICALCOUNT = 7
        ITEMAdjustment = 8
        EQUIPMENTDISPATCHING = 9
        PRODUCTION = 10
        MIXING = 11
        DISPATCHINGOTHERS = 12
        DISPATCHINGINDIRECT = 13
        ACCOUNTSPAYABLE = 15
        PETTYCASH = 16
        JOURNALVOUCHER = 17
        CHECKVOUCHER = 18
        DV = 19
        MISProject = 20
        DR_INTERNAL_PROJECT = 21
        DMPurchaseReturns = 22
        DMPurchaseAdjustments = 23
        CMPurchaseAdjustments = 25
        JO = 26
        REPLINISHPETTYCASH = 27
        DVPAYABLE = 28
        REQUISITION = 29
        LABORDISPATCHING = 30
        WHIssuance = 31
        INDIRECTLIQUIDATION = 32
        SQ = 33
        SALESISSUANCECASH = 35
        CMSalesReturns = 37
        CMAdjustments = 38
        DMSalesAdjustments = 39
        PMSTransaction = 40
        PMSDailyRecords = 41
        CRRVoucher = 42
        CROther = 43
        BorrowingTrans = 45
        ReturnTrans = 46
        CounterReceiptByPickup = 47
        CounterReceiptByAgent = 48
        CounterReceiptByArea = 49
        CounterReceiptByBillGroup = 50
        DepositTransaction = 51
        RefundReturn_Check = 52
        RefundReturn_Cash = 53
        DVOAgent = 55
        DVPayableAgent = 56
        DVOPayable = 57
        CLEAROUTGOINGCHECKS = 58
        CANVASSheet = 59
        ACCOUNTMAPPING = 60
        DEPRECIATION = 61
        FIXEDASSET = 62
        PROJECT = 63
        EQUIPMENTRENTAL = 65
        BANKDM = 66
        BANKCM = 67
        BANKTRANSFER = 68
        BANKSMANAGEMENT = 69
        BANKERRORS = 70
        BANKACCOUNTMATCHUP = 71
        DRConfirm = 72
        DRExternal = 73
        PETTYCASH_Setup = 75
        PETTYCASH_AdjustmentAdd = 76
        PETTYCASH_AdjustmentDeduct = 77
        PETTYCASH_Closing = 78
        PETTYCASH_Replinish = 79
        ADVANCES_Request = 80
        CASHADVANCE_Clearing = 81
        CASHADVANCE_Replinish = 82
        JOBORDERREQUEST = 83
        EQUIPMENTHISTORY = 85
        LOAN = 87
        LOANVOUCHER = 88
        PROJECT_CHANGE_ORDERS = 89
        PROJECT_BILLING = 90
        PAYROLLVOUCHER = 91
        MFTFVOUCHER = 92
        GENERALJOURNAL = 93
        ACCOUNTNAMEGROUPING = 95
        PROJECTVOUCHER = 96
        PERSONNELREQUEST = 97
        RR_UNACCOUNTED = 98
        SALESISSUANCECHARGE = 99
        RRCASHADVANCE = 100
        RRPETTYCASH = 101
        CLOSEPROVISIONVAT = 102
        SSSPAYMENT = 103
        PAGIBIGPAYMENT = 105
        PHILHEALTHPAYMENT = 106
        WHIssuanceCostCenter = 107
        ASSEMBLYManual = 108
        CANVASSheet2 = 109
        RFQFromMRS = 110
        MRS = 111
        MISRELEASE = 112
        DIS = 113
        ERS = 115
        LRS = 116
        REQUISITION1 = 117
        InventoryReportSummary1 = 118
        POSmall = 119
        WHIssuanceCostCenterSmall = 120
        MISProjectSmall = 121
        RRSmall = 122
        AccomplishmentMotorPool = 123
        AssetTrans = 124
        InterBills = 125
        LandAppraisal = 126
        INSURANCE_AMORTIZATION = 127
        EQUIPMENT_DEPRECIATION = 128
        ITEMPROJECTION = 129
        ALLOWANCEFORBADDEBTSTAGGING = 130
        ALLOWANCEFORBADDEBTSAMORTIZATION = 131
        DR_INTERNAL_DEPARTMENT = 132
        ITEMPROJECTION1 = 133
        PersonalIssuances = 134
        MTSDestinationReport = 135
        WORKREQUEST = 136
        SERVICEOUT = 137
        SERVICEIN = 138
        ASSETDISPOSAL = 139
        SUBCONBILLING = 140
        INVENTORYREPORTPERWAREHOUSEWITHCOST = 141
        INVENTORYREPORTMIS = 142
        INVENTORYREPORTMRR = 143
        INVENTORYREPORTFASTMOVING = 144
        INVENTORYREPORTNONMOVING = 145
        INVENTORYREPORTMTSCONFIRMED = 146



    End Enum

    ''' <summary>
    ''' Reads the price-info rows for one branch and item, sorted by LINENUM, and returns the
    ''' INDEXER of the first row as a Guid string. Returns an empty string when nothing matches or
    ''' the query fails.
    ''' </summary>
    Public Function GetFirstConversion(ByVal sBranch_Indexer As String, ByVal sItem_Indexer As String) As String
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim dt As DataTable
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim str As String = ""
        Try
            cn.Open()
            da = New SqlDataAdapter("SELECT * FROM tblREGULARITEMS_PRICEINFO WHERE BRANCH_INDEXER=@BRANCH_INDEXER AND ITEM_INDEXER=@ITEM_INDEXER ORDER BY LINENUM", cn)
            ' If(x, "") replaces a Nothing argument, so the parameter always gets a String value
            ' rather than Nothing.
            da.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", If(sBranch_Indexer, ""))
            da.SelectCommand.Parameters.AddWithValue("@ITEM_INDEXER", If(sItem_Indexer, ""))
            da.Fill(ds, "ITEM")
            dt = ds.Tables("ITEM")
            If dt.Rows.Count > 0 Then
                ' The cast needs INDEXER to hold a Guid; any other value throws, the Catch reports
                ' it, and the result stays empty.
                Dim itmID As Guid = dt.Rows(0)("INDEXER")
                str = itmID.ToString
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            ' Runs on both success and failure, so the connection opened above is released either
            ' way.
            cn.Close()
        End Try
        Return str
    End Function
    ''' <summary>
    ''' Points each command the adapter has at the caller's transaction so that Fill and Update run
    ''' inside it. SqlClient rejects a command run on a connection with a pending transaction unless
    ''' the command's Transaction is set. Commands that are Nothing are skipped, so a select-only
    ''' adapter works too.
    ''' </summary>
    Public Function SetTransaction(ByRef da As SqlDataAdapter, ByRef trn As SqlTransaction) As Boolean
        Try
            If Not IsNothing(da.SelectCommand) Then
                da.SelectCommand.Transaction = trn
            End If
            If Not IsNothing(da.DeleteCommand) Then
                da.DeleteCommand.Transaction = trn
            End If
            If Not IsNothing(da.UpdateCommand) Then
                da.UpdateCommand.Transaction = trn
            End If
            If Not IsNothing(da.InsertCommand) Then
                da.InsertCommand.Transaction = trn
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Set Transaction")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds the next document number for the given type in the current company and warehouse from
    ''' tblTransactionNumbers: CHARINDEX, then CHARSEPARATOR, then LASTNO plus one padded to eight
    ''' digits. With UPDATE True the incremented LASTNO is written back, which uses up the number;
    ''' with False the number is only previewed. The caller owns cn and trn, and when trn is given,
    ''' the counter is read and written inside it, so the change commits or rolls back with that
    ''' transaction.
    ''' </summary>
    Public Function GenerateCode(ByRef cn As SqlConnection, ByRef trn As SqlTransaction, ByVal doctype As Globals.DOCTYPE, ByVal UPDATE As Boolean) As String
        Dim code As String = ""
        Dim lastno As Long = 0

        Dim ds As New DataSet, da As SqlDataAdapter, cmd As SqlCommandBuilder
        Dim sCharIndex As String = ""
        Dim CheckNo As String = ""
        Try
            ' doctype is joined into the SQL as its integer text, while branch and warehouse go in
            ' as parameters.
            da = New SqlDataAdapter("select * from tblTransactionNumbers where doctype=" & doctype & " and BRANCH_INDEXER=@BRANCH_INDEXER AND WAREHOUSE_INDEXER=@WAREHOUSE_INDEXER", cn)
            da.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY.ToString)
            da.SelectCommand.Parameters.AddWithValue("@WAREHOUSE_INDEXER", oCURRENT_WAREHOUSE.ToString)
            ' Without a transaction the adapter uses cn as it is; with one, SetTransaction must
            ' run before Fill, or SqlClient rejects the select.
            If Not IsNothing(trn) Then
                SetTransaction(da, trn)
            End If
            da.Fill(ds, "trans")
            With ds.Tables("trans")
                ' Only the first matching row is used; when none exists, nothing is incremented or
                ' written back.
                If .Rows.Count > 0 Then
                    Dim rw As DataRow = .Rows(0)
                    lastno = rw.Item("LASTNO")
                    sCharIndex = rw.Item("CHARINDEX")
                    CheckNo = rw.Item("CHARSEPARATOR")
                    ' Example: for a row with CHARINDEX "PO", CHARSEPARATOR "-" and LASTNO 41,
                    ' lastno becomes 42 and the returned code is PO-00000042.
                    lastno = lastno + 1
                    If UPDATE Then
                        rw.Item("LASTNO") = lastno
                        ' The builder derives the UPDATE command from the select statement, which
                        ' needs the table to expose a primary key or unique column; without one,
                        ' Update throws and the Catch reports it.
                        cmd = New SqlCommandBuilder(da)
                        da.Update(ds, "trans")
                    End If

                End If
            End With
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
        ' Also runs after a caught error or when no row matched, so the code is built from
        ' whatever was read by then; with no row, lastno stays 0 and the digits part is 00000000.
        ' The format pads to at least eight digits, and values above 99999999 print in full.
        code = sCharIndex & CheckNo & String.Format("{0:00000000}", lastno)
        Return code
    End Function

    ''' <summary>
    ''' Sets the print flag on the master row that REF_INDEXER identifies, in the table that belongs
    ''' to the document type, using its own connection. Returns False only when an error was
    ''' reported.
    ''' </summary>
    Public Function UpdateDocPrintStatus(ByVal doc As DOCTYPE, ByVal REF_INDEXER As Object) As Boolean
        Dim success As Boolean = False
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim cmd As New SqlCommand
        Try
            cn.Open()
            cmd.Connection = cn
            ' Without REF_INDEXER no @INDEXER parameter is added, so any UPDATE below fails on the
            ' undeclared variable and the method returns False.
            If Not IsNothing(REF_INDEXER) Then
                cmd.Parameters.AddWithValue("@INDEXER", REF_INDEXER.ToString)
            End If

            ' Each case picks a table and a flag column. SQ, SALESISSUANCECASH, the CM and DM
            ' sales cases and both refund cases set ISPRINTED, and most others set PRINTED.
            ' Document types with no case run nothing and still report success.
            Select Case doc
                Case Globals.DOCTYPE.SQ
                    cmd.CommandText = "UPDATE tblSQMASTER SET ISPRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.ASSETDISPOSAL
                    cmd.CommandText = "UPDATE tblAssetDisposal SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.SERVICEOUT
                    cmd.CommandText = "UPDATE tblServiceOut SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.Requests
                    cmd.CommandText = "UPDATE tblRequestsMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.DR_INTERNAL_DEPARTMENT
                    cmd.CommandText = "UPDATE tblDR1Master SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.InterBills
                    cmd.CommandText = "UPDATE tblPayablesMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.SALESISSUANCECASH
                    cmd.CommandText = "UPDATE tblINV_MASTER SET ISPRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.CMSalesReturns
                    cmd.CommandText = "UPDATE tblCMRET_MASTER SET ISPRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.CMAdjustments
                    cmd.CommandText = "UPDATE tblCMADJ_MASTER SET ISPRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.DMSalesAdjustments
                    cmd.CommandText = "UPDATE tblDMADJ_MASTER SET ISPRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.RefundReturn_Check
                    cmd.CommandText = "UPDATE tblRefundCheck_Master SET ISPRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.RefundReturn_Cash
                    cmd.CommandText = "UPDATE tblRefundCash_Master SET ISPRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.CRRVoucher
                    cmd.CommandText = "UPDATE tblCRRMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.DMPurchaseReturns
                    cmd.CommandText = "UPDATE tblDMReturnsMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.DMPurchaseAdjustments
                    cmd.CommandText = "UPDATE tblDMADJMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.CMPurchaseAdjustments
                    cmd.CommandText = "UPDATE tblCMADJMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.DVPAYABLE
                    cmd.CommandText = "UPDATE tblDVPMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.RR
                    cmd.CommandText = "UPDATE tblRRMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.DIS
                    cmd.CommandText = "UPDATE tblDISMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.RequestForQuotation
                    cmd.CommandText = "UPDATE tblRFQMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.REQUISITION1
                    ' REQUISITION1 writes to tblRFQ1Master, not to tblRequisitionMaster, which
                    ' REQUISITION uses.
                    cmd.CommandText = "UPDATE tblRFQ1Master SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PO
                    cmd.CommandText = "UPDATE tblPOMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.ITEMAdjustment
                    cmd.CommandText = "UPDATE tblItemAdjustmentsMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.WHTransfer
                    cmd.CommandText = "UPDATE tblWHTransferMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.EQUIPMENTRENTAL
                    cmd.CommandText = "UPDATE tblEquipmentRentalMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.REQUISITION
                    cmd.CommandText = "UPDATE tblRequisitionMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.MISProject
                    cmd.CommandText = "UPDATE tblMISMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PETTYCASH
                    cmd.CommandText = "UPDATE tblPettyCashMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PETTYCASH_Replinish
                    cmd.CommandText = "UPDATE tblPettyCashReplinishMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.ADVANCES_Request
                    cmd.CommandText = "UPDATE tblAdvancesRequestMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.CASHADVANCE_Replinish
                    cmd.CommandText = "UPDATE tblCashAdvanceReplinishMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.JOBORDERREQUEST
                    cmd.CommandText = "UPDATE tblJobOrderRequestMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.DR_INTERNAL_PROJECT
                    cmd.CommandText = "UPDATE tblDRMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.LOAN
                    cmd.CommandText = "UPDATE tblLoanMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.LOANVOUCHER
                    ' Shares tblLoanMaster with LOAN but sets printedvoucher instead of PRINTED,
                    ' so the two print states of one loan row are tracked separately.
                    cmd.CommandText = "UPDATE tblLoanMaster SET printedvoucher=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PROJECT_CHANGE_ORDERS
                    cmd.CommandText = "UPDATE tblProjectChangesMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PROJECT_BILLING
                    cmd.CommandText = "UPDATE tblProjectBillingMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PAYROLLVOUCHER
                    cmd.CommandText = "UPDATE tblPayrollVoucher SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.MFTFVOUCHER
                    cmd.CommandText = "UPDATE tblMFTFVoucher SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.BANKTRANSFER
                    cmd.CommandText = "UPDATE tblBankTransfer SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PROJECTVOUCHER
                    cmd.CommandText = "UPDATE tblVoucherDirectMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PERSONNELREQUEST
                    cmd.CommandText = "UPDATE tblPersonnelRequestMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.WHIssuance
                    ' WHIssuance is stored in tblMIS1Master, separate from the tblMISMaster table
                    ' used for MISProject.
                    cmd.CommandText = "UPDATE tblMIS1Master SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.CLOSEPROVISIONVAT
                    cmd.CommandText = "UPDATE tblClosingVATMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.SSSPAYMENT
                    cmd.CommandText = "UPDATE tblVoucherSSS SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PAGIBIGPAYMENT
                    cmd.CommandText = "UPDATE tblVoucherPAGIBIG SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PHILHEALTHPAYMENT
                    cmd.CommandText = "UPDATE tblVoucherPHILHEALTH SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.PETTYCASH_Setup
                    cmd.CommandText = "UPDATE tblPettyCashSetup SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.WHIssuanceCostCenter
                    cmd.CommandText = "UPDATE tblMISIssuanceCostCenterMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.CANVASSheet2
                    cmd.CommandText = "UPDATE tblCanvasMaster2 SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
                Case Globals.DOCTYPE.AssetTrans
                    cmd.CommandText = "UPDATE tblAssetTransMaster SET PRINTED=1 WHERE INDEXER=@INDEXER"
                    cmd.ExecuteNonQuery()
            End Select
            ' Also reached when doc matched no case, and the row count from ExecuteNonQuery is not
            ' checked, so True does not prove that a row changed.
            success = True

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Printer choice and page size for one document type, stored per user and branch. A default
    ''' instance has Nothing names, IsAutoCreate False and zero sizes, which is what callers get
    ''' when no settings exist.
    ''' </summary>
    Public Structure PrinterSettings
        Public PrinterName As String
        Public PageName As String
        Public IsAutoCreate As Boolean
        Public Height As Decimal
        Public Width As Decimal
    End Structure

    ''' <summary>
    ''' Reads the first tblReportPrinterSettings row that matches the document type, the current
    ''' user and the current company, and copies its five columns into a new PrinterSettings.
    ''' </summary>
    Public Function RetrievePrinterSettings(ByVal doc As DOCTYPE) As PrinterSettings
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim cmd As SqlDataAdapter
        Dim ds As New DataSet
        Dim sqlFrom As String = ""
        Dim PrinterSettings As New PrinterSettings
        Try
            cn.Open()

            cmd = New SqlDataAdapter("select * from tblReportPrinterSettings where doctype=" & doc & " and user_indexer=@USER_INDEXER AND BRANCH_INDEXER=@BRANCH_INDEXER", cn)
            ' Joining CURRENT_USER to an empty string turns a Nothing user into text, so this
            ' parameter is always a String and does not throw.
            cmd.SelectCommand.Parameters.AddWithValue("@USER_INDEXER", CStr("" & CURRENT_USER))
            cmd.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY.ToString)
            cmd.Fill(ds, "settings")
            Dim dt As DataTable = ds.Tables("settings")

            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows.Item(0)
                ' Columns are copied one at a time, so a DBNull or incompatible value in a later
                ' column throws after earlier fields are set, and the partly filled structure is
                ' returned after the error message.
                PrinterSettings.PrinterName = dr("PRINTERNAME")
                PrinterSettings.PageName = dr("PAGENAME")
                PrinterSettings.IsAutoCreate = dr("AUTOCREATE")
                PrinterSettings.Height = dr("HEIGHT")
                PrinterSettings.Width = dr("WIDTH")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try
        ' Returned whether or not a row was found or an error occurred, so a missing row and a
        ' failure both show up only as default or partial values.
        Return PrinterSettings
    End Function

End Module
