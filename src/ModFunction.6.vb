Imports PATH.Support
Imports PATH.DBConnection
Imports System.Data.SqlClient
Imports System.Math

Namespace PATH
Partial Module ModFunction
    ''' <summary>
    ''' Brings the database up to the current schema one step at a time. Each block runs when the
    ''' stored version is below its threshold, makes its changes, then records that threshold in
    ''' tblControl.Ver. Blocks must stay in ascending order, and a new step goes at the end with a
    ''' higher number.
    ''' </summary>
    Public Sub VersionUpdate()
        ' Version holds the stored Ver as text. Until 17.033 no step changes it, so each gate
        ' compares against this starting value. A stored '17.005' gives 17.005, which fails every
        ' test up to 17.005, so the 17.006 block is the first one to run.
        mytable = getSQLResult("Select Ver from tblControl", False)
        ' Rows(0) needs at least one row in tblControl; with none, the indexer throws before any
        ' step runs. Every later update of tblControl has no WHERE clause, so the table is treated
        ' as a single settings row. A NULL or blank Ver becomes "" here and Val gives 0, so every
        ' step runs from the first one.
        Version = mytable.Rows(0).Item(0).ToString
        ' Val returns a Double, so the string threshold is converted to a number before comparing.
        ' A stored "17.009" gives 17.009, which is below 17.010, so this step runs. Thresholds
        ' compare as decimals, not as text, so every new one needs a larger value with three
        ' digits after the point; "17.1" would sort above "17.099".
        If Val(Version) < "17.001" Then
            ' The count check lets these inserts be repeated without adding rows. Seed inserts
            ' from 17.005 on have no such check and rely only on the Ver gate to run once; running
            ' their step again adds a second row with the same SL and Name.
            If isidexist("select count(Name) from tblGroupMaster where Name = 'Opening Stock' ") = False Then
                ' SL values in tblGroupMaster are fixed per group and rise across the steps, from
                ' 62 here to 85 at 18.049. A newly seeded group takes the next unused number.
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(62,'Opening Stock','Account','Close')", False)
            End If
            ' Each group is checked and inserted on its own. A database that already holds some of
            ' these names gains only the missing ones, and each keeps its fixed SL from this list.
            If isidexist("select count(Name) from tblGroupMaster where Name = 'Closing Stock' ") = False Then
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(63,'Closing Stock','Account','Close')", False)
            End If
            ' Indirect Income is the one group in this block seeded with Status 'Show'; the other
            ' seven start as 'Close'.
            If isidexist("select count(Name) from tblGroupMaster where Name = 'Indirect Income' ") = False Then
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(64,'Indirect Income','Account','Show')", False)
            End If
            If isidexist("select count(Name) from tblGroupMaster where Name = 'Direct Income' ") = False Then
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(65,'Direct Income','Account','Close')", False)
            End If
            If isidexist("select count(Name) from tblGroupMaster where Name = 'Duties and Taxes Input' ") = False Then
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(66,'Duties and Taxes Input','Account','Close')", False)
            End If
            If isidexist("select count(Name) from tblGroupMaster where Name = 'Duties and Taxes Output' ") = False Then
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(67,'Duties and Taxes Output','Account','Close')", False)
            End If
            ' The return groups use the same check-then-insert pattern. Running this step again
            ' after a partial failure therefore adds neither of them a second time.
            If isidexist("select count(Name) from tblGroupMaster where Name = 'Sales Return Accounts' ") = False Then
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(68,'Sales Return Accounts','Account','Close')", False)
            End If
            If isidexist("select count(Name) from tblGroupMaster where Name = 'Purchase Return Accounts' ") = False Then
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(69,'Purchase Return Accounts','Account','Close')", False)
            End If
            ' No UPDATE follows these five ALTERs, so existing stock rows hold NULL in C1 to C5
            ' until something writes to them.
            getSQLResult("Alter Table tblStockMaster Add C1 Varchar(50) ", False)
            getSQLResult("Alter Table tblStockMaster Add C2 Varchar(50) ", False)
            getSQLResult("Alter Table tblStockMaster Add C3 Varchar(50) ", False)
            getSQLResult("Alter Table tblStockMaster Add C4 Varchar(50) ", False)
            getSQLResult("Alter Table tblStockMaster Add C5 Varchar(50) ", False)
            ' ODr and OCr get no starting value here. The 18.009 step later writes '0' into them,
            ' but only for the stock, purchase, sales, income and expense groups it names.
            getSQLResult("Alter Table tblGroupMaster Add ODr Varchar(50) ", False)
            getSQLResult("Alter Table tblGroupMaster Add OCr Varchar(50) ", False)
            ' Days is added as text to both the attendance table and the leave table in the same
            ' step, with no starting value, so older rows hold NULL there.
            getSQLResult("Alter Table tblEmployeeAttendance Add Days Varchar(50) ", False)
            getSQLResult("Alter Table tblEmployeeLeave Add Days Varchar(50) ", False)
            getSQLResult("Alter Table tblControl Add TouchPad Varchar(50) ", False)
            ' TouchPad is stored as the text 'False', the same 'True'/'False' string form used for
            ' the flags in the control tables. The update has no WHERE, so every tblControl row
            ' gets it.
            getSQLResult("Update tblControl set TouchPad='False'", False)
            ' Control tables such as tblAccountControl and tblProductControl are changed only
            ' through getSQLResult1; tblControl and the data tables go through getSQLResult. Each
            ' control table keeps one row per Desc value: 'Text' holds the caption, and 'Show' and
            ' 'Stop' hold 'True'/'False' flags. A new control column therefore needs all three
            ' rows set.
            getSQLResult1("Alter Table tblAccountControl Add ODr Varchar(50) ", False)
            getSQLResult1("Alter Table tblAccountControl Add OCr Varchar(50) ", False)
            ' Order matters here. All rows get 'True' first, then the Text row is overwritten with
            ' its caption. Reversing the two would replace the captions with 'True'.
            getSQLResult1("Update tblAccountControl Set ODr='True',OCr='True' ", False)
            getSQLResult1("Update tblAccountControl Set ODr='Opening Debit' where Desc='Text'  ", False)
            getSQLResult1("Update tblAccountControl Set OCr='Opening Credit' where Desc='Text'  ", False)
            ' Ver is written as the last statement of every step, so a step that stops partway
            ' starts again from its first statement on the next call. Steps up to 17.030 have no
            ' Try, so anything thrown there leaves the method with Ver at the last finished step.
            getSQLResult("Update tblControl set Ver='17.001'", False)
        End If
        If Val(Version) < "17.002" Then
            ' Groupp is added to tblEmployeeAttendance without a starting value, so attendance
            ' rows saved before this step keep NULL there.
            getSQLResult("Alter Table tblEmployeeAttendance Add Groupp Varchar(100) ", False)
            getSQLResult("Update tblControl set Ver='17.002'", False)
        End If
        If Val(Version) < "17.004" Then
            ' This ALTER goes through getSQLResultStart, the only call to it in this method, while
            ' the Ver write that follows uses getSQLResult. There is no 17.003 step, so a database
            ' stored at 17.002 or 17.003 runs this block next.
            getSQLResultStart("Alter Table tblUserMaster Add MobileNo Varchar(100) ", False)
            getSQLResult("Update tblControl set Ver='17.004'", False)
        End If
        If Val(Version) < "17.005" Then
            ' SalesPrefix is added to tblControl with no UPDATE after it, unlike TouchPad and the
            ' flags that follow, so the settings row keeps NULL in this column.
            getSQLResult("Alter Table tblControl Add SalesPrefix Varchar(100) ", False)
            getSQLResult("Alter Table tblCashBook Add AdjustInvNo Varchar(100) ", False)
            getSQLResult("Alter Table tblAccountMaster Add DuesAdjust Varchar(100) ", False)
            ' Every existing account starts with DuesAdjust 'Auto', because the update has no
            ' WHERE clause.
            getSQLResult("Update tblAccountMaster set DuesAdjust='Auto'", False)
            ' AdjustInvNo is set to '' rather than left NULL, so a later test for '' matches every
            ' cash-book row written before this step.
            getSQLResult("Update tblCashBook set AdjustInvNo=''", False)
            ' 'Group Wise' is the only group seeded under 'Stock' in this method. It has no count
            ' check, so it is added once for each time this step runs.
            getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(70,'Group Wise','Stock','Close')", False)
            getSQLResult("Update tblControl set Ver='17.005'", False)
        End If
        If Val(Version) < "17.006" Then
            ' C1 and C2 on tblGeneralMaster are set to '' by the UPDATE below. Groupp on
            ' tblVatMaster gets no value and stays NULL on existing rows.
            getSQLResult("ALTER TABLE TBLGENERALMASTER ADD C1 VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLGENERALMASTER ADD C2 VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLVATMASTER ADD Groupp VARCHAR(100) ", False)
            ' Existing rows get a value right after each ALTER, so they hold '' or 0.00 rather
            ' than NULL. Later steps select rows with "= ''", and that never matches NULL.
            getSQLResult("UPDATE TBLGENERALMASTER SET C1='',C2='' ", False)
            ' GSTIN, StateCode and BillingType start empty on accounts. Later steps fill them:
            ' 17.008 sets BillingType where it is blank, and 17.022 sets State and StateCode where
            ' State is blank. Steps 17.018, 17.022 and 17.026 copy GSTIN into the sales documents.
            getSQLResult("ALTER TABLE TBLACCOUNTMASTER ADD GSTIN VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLACCOUNTMASTER ADD StateCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLACCOUNTMASTER ADD BillingType VARCHAR(100) ", False)
            ' Category, GST and Cess are text columns on the product, not Money, so '0.00' is
            ' stored as a string. The sales, purchase and note detail tables below make Cess a
            ' Money column instead.
            getSQLResult("ALTER TABLE TBLPRODUCTMASTER ADD Category VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLPRODUCTMASTER ADD GST VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLPRODUCTMASTER ADD HSNCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLPRODUCTMASTER ADD Commodity VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLPRODUCTMASTER ADD Cess VARCHAR(100) ", False)
            ' Category starts as 'Goods' for every product. HSNCode and Commodity are set to '',
            ' which is the value the 17.018 HSN loop skips, so products without a code add nothing
            ' to tblGeneralMaster.
            getSQLResult("UPDATE TBLPRODUCTMASTER SET Category='Goods',GST='0.00',Cess='0.00',HSNCode='',Commodity='' ", False)
            getSQLResult("ALTER TABLE TBLCOMPANY ADD FGSTIN VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCOMPANY ADD FState VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCOMPANY ADD FStateCode VARCHAR(100) ", False)
            ' tblCompany columns are added through getSQLResultReports as well as getSQLResult.
            ' The FF5 change at 18.059 does the same, so any later tblCompany change needs both
            ' calls.
            getSQLResultReports("ALTER TABLE TBLCOMPANY ADD FGSTIN VARCHAR(100) ", False)
            getSQLResultReports("ALTER TABLE TBLCOMPANY ADD FState VARCHAR(100) ", False)
            getSQLResultReports("ALTER TABLE TBLCOMPANY ADD FStateCode VARCHAR(100) ", False)
            ' The same ten columns go onto tblSalesMaster, tblSalesMaster2, tblSalesMaster3 and
            ' tblPurchaseMaster. The credit note and debit note masters get nine, without
            ' SchemeAmt, which they receive at 17.013.
            getSQLResult("ALTER TABLE TBLSalesMaster ADD InvCategory VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster ADD InvType VARCHAR(100)  ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster ADD InvStatus VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster ADD DealerType VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster ADD State VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster ADD StateCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster ADD CessOnAmt Money ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster ADD CessAmt Money ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster ADD SchemeAmt Money ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster ADD ReverseCharge Money ", False)
            ' Only the four Money columns get a value. InvCategory, InvType, InvStatus,
            ' DealerType, State and StateCode stay NULL on existing rows; 17.018 and 17.022 later
            ' fill State and StateCode for some of them.
            getSQLResult("UPDATE TBLSalesMaster SET CessOnAmt='0.00',CessAmt='0.00',ReverseCharge='0.00',SchemeAmt='0.00' ", False)

            ' The sales detail tables name the cess amount CessOnValue, while the credit note,
            ' debit note and purchase detail tables call it CessValue. Code that reads both kinds
            ' of table has to use each table's own column name.
            getSQLResult("ALTER TABLE TBLSalesDetails ADD Category VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails ADD HSNCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails ADD Commodity VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails ADD Cess Money ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails ADD CessOn Money ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails ADD CessOnValue Money ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails ADD SchemeValue Money ", False)
            getSQLResult("UPDATE TBLSalesDetails SET Cess='0.00',CessOn='0.00',CessOnValue='0.00',SchemeValue='0.00' ", False)

            ' tblSalesMaster2 and tblSalesMaster3 below receive the same columns and the same
            ' defaults as tblSalesMaster, so the three sales master tables keep the same GST
            ' fields.
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD InvCategory VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD InvType VARCHAR(100)  ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD InvStatus VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD DealerType VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD State VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD StateCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD CessOnAmt Money ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD CessAmt Money ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD SchemeAmt Money ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster2 ADD ReverseCharge Money ", False)
            getSQLResult("UPDATE TBLSalesMaster2 SET CessOnAmt='0.00',CessAmt='0.00',ReverseCharge='0.00',SchemeAmt='0.00'  ", False)


            ' The detail tables for the second and third sales series mirror tblSalesDetails. None
            ' of the three sales detail tables gets GSTIN or StateCode in this step.
            getSQLResult("ALTER TABLE TBLSalesDetails2 ADD Category VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails2 ADD HSNCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails2 ADD Commodity VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails2 ADD Cess Money ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails2 ADD CessOn Money ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails2 ADD CessOnValue Money ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails2 ADD SchemeValue Money ", False)
            getSQLResult("UPDATE TBLSalesDetails2 SET Cess='0.00',CessOn='0.00',CessOnValue='0.00',SchemeValue='0.00' ", False)


            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD InvCategory VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD InvType VARCHAR(100)  ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD InvStatus VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD DealerType VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD State VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD StateCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD CessOnAmt Money ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD CessAmt Money ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD SchemeAmt Money ", False)
            getSQLResult("ALTER TABLE TBLSalesMaster3 ADD ReverseCharge Money ", False)
            getSQLResult("UPDATE TBLSalesMaster3 SET CessOnAmt='0.00',CessAmt='0.00',ReverseCharge='0.00',SchemeAmt='0.00' ", False)


            ' tblSalesDetails3 gains GSTIN only at 17.022 and StateCode only at 17.028. The other
            ' two sales detail tables get both columns earlier, at 17.018.
            getSQLResult("ALTER TABLE TBLSalesDetails3 ADD Category VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails3 ADD HSNCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails3 ADD Commodity VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails3 ADD Cess Money ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails3 ADD CessOn Money ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails3 ADD CessOnValue Money ", False)
            getSQLResult("ALTER TABLE TBLSalesDetails3 ADD SchemeValue Money ", False)
            getSQLResult("UPDATE TBLSalesDetails3 SET Cess='0.00',CessOn='0.00',CessOnValue='0.00',SchemeValue='0.00' ", False)

            getSQLResult("ALTER TABLE TBLCreditNoteMaster ADD InvCategory VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteMaster ADD InvType VARCHAR(100)  ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteMaster ADD InvStatus VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteMaster ADD DealerType VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteMaster ADD State VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteMaster ADD StateCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteMaster ADD CessOnAmt Money ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteMaster ADD CessAmt Money ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteMaster ADD ReverseCharge Money ", False)
            ' Credit note masters have no SchemeAmt yet, so this UPDATE sets only three columns;
            ' 17.013 adds SchemeAmt and sets it to zero.
            getSQLResult("UPDATE TBLCreditNoteMaster SET CessOnAmt='0.00',CessAmt='0.00',ReverseCharge='0.00' ", False)


            getSQLResult("ALTER TABLE TBLCreditNoteDetails ADD Category VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteDetails ADD HSNCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteDetails ADD Commodity VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteDetails ADD Cess Money ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteDetails ADD CessOn Money ", False)
            getSQLResult("ALTER TABLE TBLCreditNoteDetails ADD CessValue Money ", False)
            ' Credit note and debit note details also lack SchemeValue until 17.013. Sales and
            ' purchase details, by contrast, get it in this step.
            getSQLResult("UPDATE TBLCreditNoteDetails SET Cess='0.00',CessOn='0.00',CessValue='0.00' ", False)


            getSQLResult("ALTER TABLE TBlDebitNoteMaster ADD InvCategory VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlDebitNoteMaster ADD InvType VARCHAR(100)  ", False)
            getSQLResult("ALTER TABLE TBlDebitNoteMaster ADD InvStatus VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlDebitNoteMaster ADD DealerType VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlDebitNoteMaster ADD State VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlDebitNoteMaster ADD StateCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlDebitNoteMaster ADD CessOnAmt Money ", False)
            getSQLResult("ALTER TABLE TBlDebitNoteMaster ADD CessAmt Money ", False)
            getSQLResult("ALTER TABLE TBlDebitNoteMaster ADD ReverseCharge Money ", False)
            getSQLResult("UPDATE TBlDebitNoteMaster SET CessOnAmt='0.00',CessAmt='0.00',ReverseCharge='0.00' ", False)


            getSQLResult("ALTER TABLE TBLDebitNoteDetails ADD Category VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLDebitNoteDetails ADD HSNCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLDebitNoteDetails ADD Commodity VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLDebitNoteDetails ADD Cess Money ", False)
            getSQLResult("ALTER TABLE TBLDebitNoteDetails ADD CessOn Money ", False)
            getSQLResult("ALTER TABLE TBLDebitNoteDetails ADD CessValue Money ", False)
            getSQLResult("UPDATE TBLDebitNoteDetails SET Cess='0.00',CessOn='0.00',CessValue='0.00' ", False)

            ' Purchase masters get the full ten-column set, including SchemeAmt. This matches the
            ' sales masters rather than the note masters.
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD InvCategory VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD InvType VARCHAR(100)  ", False)
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD InvStatus VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD DealerType VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD State VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD StateCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD CessOnAmt Money ", False)
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD CessAmt Money ", False)
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD SchemeAmt Money ", False)
            getSQLResult("ALTER TABLE TBlPurchaseMaster ADD ReverseCharge Money ", False)
            getSQLResult("UPDATE TBlPurchaseMaster SET CessOnAmt='0.00',CessAmt='0.00',ReverseCharge='0.00',SchemeAmt='0.00' ", False)


            getSQLResult("ALTER TABLE TBLPurchaseDetails ADD Category VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLPurchaseDetails ADD HSNCode VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLPurchaseDetails ADD Commodity VARCHAR(100) ", False)
            getSQLResult("ALTER TABLE TBLPurchaseDetails ADD Cess Money ", False)
            getSQLResult("ALTER TABLE TBLPurchaseDetails ADD CessOn Money ", False)
            getSQLResult("ALTER TABLE TBLPurchaseDetails ADD CessValue Money ", False)
            getSQLResult("ALTER TABLE TBLPurchaseDetails ADD SchemeValue Money ", False)
            getSQLResult("UPDATE TBLPurchaseDetails SET Cess='0.00',CessOn='0.00',CessValue='0.00',SchemeValue='0.00' ", False)

            ' The names 'Challan.' and 'Invoice' appear under both 'Sales' and 'Purchase', so Name
            ' alone does not identify a group. The trailing dot in 'Challan.' is matched literally
            ' by the printing updates at 17.015 and 17.017.
            getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(71,'Challan.','Sales','Close')", False)
            ' Within each of Sales and Purchase, only the 'Invoice' group is seeded with Status
            ' 'Show'. 'Challan.' and the plain document group start as 'Close'.
            getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(72,'Invoice','Sales','Show')", False)
            getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(73,'Sales','Sales','Close')", False)

            getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(74,'Challan.','Purchase','Close')", False)
            getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(75,'Invoice','Purchase','Show')", False)
            getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(76,'Purchase','Purchase','Close')", False)

            ' 'HSN Code' is the same text the 17.018 loop writes into tblGeneralMaster.Groupp, so
            ' the codes collected there fall under this group name. 'State Code' is seeded next to
            ' it, also with Status 'Show'.
            getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(77,'HSN Code','General','Show')", False)
            getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(78,'State Code','General','Show')", False)

            getSQLResult("Alter Table tblControl Add GSTInclusive Varchar(50) ", False)
            ' GSTInclusive starts as the text 'False' on the settings row, the same form as
            ' TouchPad.
            getSQLResult("Update tblControl set GSTInclusive='False'", False)

            ' The three tblAccountControl columns added here get their Show, Stop and Text row
            ' values from the account control updates further down this step.
            getSQLResult1("Alter Table tblAccountControl Add State Varchar(50) ", False)
            getSQLResult1("Alter Table tblAccountControl Add StateCode Varchar(50) ", False)
            getSQLResult1("Alter Table tblAccountControl Add GSTIN Varchar(50) ", False)

            ' The five product control columns get their Show, Stop and Text values from the three
            ' updates below. Until those run, the new columns hold NULL in all three rows.
            getSQLResult1("Alter Table tblProductControl Add Category Varchar(50) ", False)
            getSQLResult1("Alter Table tblProductControl Add HSNCode Varchar(50) ", False)
            getSQLResult1("Alter Table tblProductControl Add Commodity Varchar(50) ", False)
            getSQLResult1("Alter Table tblProductControl Add GST Varchar(50) ", False)
            getSQLResult1("Alter Table tblProductControl Add Cess Varchar(50) ", False)
            ' In the Show row, the older SalesVAT, PurchaseVAT, CST, Exice and Surcharge flags
            ' turn 'False' and the new fields turn 'True', except Cess. Cess is 'True' only in the
            ' Stop row.
            getSQLResult1("Update tblProductControl set SalesVAT='False',PurchaseVAT='False',CST='False',Exice='False',Surcharge='False',Category='True',HSNCode='True',Commodity='True',GST='True',Cess='False' where Desc='Show' ", False)
            getSQLResult1("Update tblProductControl set Category='True',HSNCode='True',Commodity='True',GST='True',Cess='True' where Desc='Stop' ", False)
            getSQLResult1("Update tblProductControl set Category='Category',HSNCode='HSN Code',Commodity='Commodity',GST='GST',Cess='Cess' where Desc='Text' ", False)

            ' The Show row turns TINNo and CSTNo off and the three new GST fields on. The Stop and
            ' Text updates set only the new fields, so TINNo and CSTNo keep their existing values
            ' in those rows.
            getSQLResult1("Update tblAccountControl set TINNo='False',CSTNo='False',State='True',StateCode='True',GSTIN='True' where Desc='Show' ", False)
            getSQLResult1("Update tblAccountControl set State='True',StateCode='True',GSTIN='True' where Desc='Stop' ", False)
            getSQLResult1("Update tblAccountControl set State='State',StateCode='State Code',GSTIN='GSTIN' where Desc='Text' ", False)

            ' These six groups are picked by their fixed SL rather than by name. The updates
            ' therefore rely on SL numbering being the same in every database.
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=24", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=25", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=26", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=30", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=31", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=32", False)

            ' The globals SDF, PDF and GST are set along with the database, so the running session
            ' uses the new values without rereading tblControl.
            getSQLResult("Update tblControl set SDF='Invoice',PDF='Invoice'", False)
            SDF = "Invoice"
            PDF = "Invoice"
            GST = "True"

            ' GST is written here as the bare word True, not the quoted 'True' used for other
            ' flags. The global GST set just above holds the string "True".
            getSQLResult("Update tblControl set Ver='17.006',GST=True", False)

        End If
        If Val(Version) < "17.007" Then
            ' AutoDuesInvNo gets its value 'False' in the same UPDATE that writes Ver 17.007. If
            ' the step stops before that UPDATE, the column stays NULL and the whole step runs
            ' again.
            getSQLResult("Alter Table tblControl Add AutoDuesInvNo Varchar(100) ", False)
            ' Only the listed values are padded: '3' becomes '00003', while '6' or '12' stay as
            ' they are.
            getSQLResult("Update tblDuesMaster set InvNo='00001' where InvNo='1'", False)
            getSQLResult("Update tblDuesMaster set InvNo='00002' where InvNo='2'", False)
            getSQLResult("Update tblDuesMaster set InvNo='00003' where InvNo='3'", False)
            getSQLResult("Update tblDuesMaster set InvNo='00004' where InvNo='4'", False)
            getSQLResult("Update tblDuesMaster set InvNo='00005' where InvNo='5'", False)

            ' Only BatchNo1 '1' is padded in tblStockMaster at this step. 17.009 repeats this
            ' update and adds the '2' and '11' cases; for rows already padded here, the repeat
            ' finds nothing to change.
            getSQLResult("Update tblStockMaster set BatchNo1='00001' where BatchNo1='1'", False)
            getSQLResult("Update tblControl set Ver='17.007',AutoDuesInvNo='False'", False)
        End If
        If Val(Version) < "17.008" Then
            ' Rows whose BillingType is NULL do not match "= ''" and are left unchanged.
            getSQLResult("Update tblAccountMaster set BillingType='Intrastate' where BillingType=''", False)
            ' Products whose Cess is the empty string get '0.00'. A NULL Cess does not match "=
            ' ''" and is left as it is, the same as BillingType above.
            getSQLResult("Update tblProductMaster set Cess='0.00' where Cess=''", False)
            getSQLResult("Update tblControl set Ver='17.008'", False)
        End If
        If Val(Version) < "17.009" Then
            ' The same three values are padded in stock, sales and purchase details, so a batch
            ' keeps one spelling across those tables. tblCreditNoteDetails gets only the '1' case.
            getSQLResult("Update tblStockMaster set BatchNo1='00001' where BatchNo1='1'", False)
            getSQLResult("Update tblStockMaster set BatchNo1='00002' where BatchNo1='2'", False)
            getSQLResult("Update tblStockMaster set BatchNo1='00011' where BatchNo1='11'", False)

            getSQLResult("Update tblSalesDetails set BatchNo1='00001' where BatchNo1='1'", False)
            getSQLResult("Update tblSalesDetails set BatchNo1='00002' where BatchNo1='2'", False)
            getSQLResult("Update tblSalesDetails set BatchNo1='00011' where BatchNo1='11'", False)

            getSQLResult("Update tblPurchaseDetails set BatchNo1='00001' where BatchNo1='1'", False)
            getSQLResult("Update tblPurchaseDetails set BatchNo1='00002' where BatchNo1='2'", False)
            getSQLResult("Update tblPurchaseDetails set BatchNo1='00011' where BatchNo1='11'", False)

            ' tblCreditNoteDetails is the only note table padded here, and only for '1'. Debit
            ' note details are not touched.
            getSQLResult("Update tblCreditNoteDetails set BatchNo1='00001' where BatchNo1='1'", False)

            getSQLResult("Update tblControl set Ver='17.009'", False)
        End If
        If Val(Version) < "17.010" Then
            ' Only the Invoice section of the Sales page is retitled here; 17.015 widens this to
            ' every page by section name.
            getSQLResult("Update tblPrintingMaster set H1='INVOICE' where Pages='Sales' and Sections='Invoice'", False)
            ' CompositionScheme starts as the text 'False' on the settings row, set by the update
            ' right after its ALTER.
            getSQLResult("Alter Table tblControl Add CompositionScheme Varchar(100) ", False)
            getSQLResult("Update tblControl Set CompositionScheme='False' ", False)
            getSQLResult("Update tblControl set Ver='17.010'", False)
        End If

        If Val(Version) < "17.011" Then
            ' All sixteen account control columns are added in one ALTER. The three UPDATEs that
            ' follow give each column its caption in the Text row and its flag in the Show and
            ' Stop rows.
            getSQLResult1("Alter Table tblAccountControl Add AcNo Varchar(50),AcName Varchar(50),Groupp Varchar(50),Aadhaar Varchar(50),PAN Varchar(50),DuesAdjust Varchar(50),Mode Varchar(50),Salary Varchar(50),OpeningDate Varchar(50),InvNo Varchar(50),Dated Varchar(50),DueDate Varchar(50),Debit Varchar(50),Credit Varchar(50),Remarks Varchar(50),OpeningDate2 Varchar(50) ", False)
            getSQLResult1("Update tblAccountControl set AcNo='Account No.',AcName='A/c Name',Groupp='Group',Aadhaar='Aadhar',PAN='PAN No.',DuesAdjust='Dues Adjust',Mode='Mode',Salary='Salary',OpeningDate='Opening Date',InvNo='Inv No',Dated='Dated',DueDate='Due Date',Debit='Debit',Credit='Credit',Remarks='Remarks',OpeningDate2='Opening Date' where Desc='Text' ", False)
            getSQLResult1("Update tblAccountControl set AcNo='True',AcName='True',Groupp='True',Aadhaar='True',PAN='True',DuesAdjust='True',Mode='True',Salary='True',OpeningDate='True',InvNo='True',Dated='True',DueDate='True',Debit='True',Credit='True',Remarks='True',OpeningDate2='True' where Desc='Show' ", False)
            ' In the Stop row, AcNo, DuesAdjust, OpeningDate, Remarks and OpeningDate2 are
            ' 'False', and the other eleven new fields are 'True'. In the Show row, all sixteen
            ' are 'True'.
            getSQLResult1("Update tblAccountControl set AcNo='False',AcName='True',Groupp='True',Aadhaar='True',PAN='True',DuesAdjust='False',Mode='True',Salary='True',OpeningDate='False',InvNo='True',Dated='True',DueDate='True',Debit='True',Credit='True',Remarks='False',OpeningDate2='False' where Desc='Stop' ", False)

            ' ProductId, OpeningDate and OpeningDate2 follow the same Text, Show and Stop pattern
            ' on tblProductControl.
            getSQLResult1("Alter Table tblProductControl Add ProductId Varchar(50),OpeningDate Varchar(50),OpeningDate2 Varchar(50) ", False)
            getSQLResult1("Update tblProductControl set ProductId='Product Id',OpeningDate='Opening Date',OpeningDate2='Opening Date'  where Desc='Text' ", False)
            ' The Show row also turns Category and Commodity to 'False', replacing the 'True' set
            ' for them at 17.006.
            getSQLResult1("Update tblProductControl set ProductId='True',OpeningDate='True',OpeningDate2='True',Category='False',Commodity='False'  where Desc='Show' ", False)
            ' ProductId and both opening date fields are 'False' in the Stop row, the reverse of
            ' their Show flags.
            getSQLResult1("Update tblProductControl set ProductId='False',OpeningDate='False',OpeningDate2='False'  where Desc='Stop' ", False)

            ' Aadhaar and PAN become data columns on tblAccountMaster, matching the control
            ' columns of the same names added above. They get no starting value.
            getSQLResult("Alter Table tblAccountMaster Add Aadhaar Varchar(50),PAN Varchar(50) ", False)
            getSQLResult("Update tblControl set Ver='17.011'", False)
        End If
        If Val(Version) < "17.012" Then
            getSQLResult("Alter Table tblControl Add SalesChallanGSTZero Varchar(50),PurchaseChallanGSTZero Varchar(50) ", False)
            ' Both challan flags start as the text 'False' on every tblControl row, because the
            ' update has no WHERE.
            getSQLResult("Update  tblControl set SalesChallanGSTZero='False',PurchaseChallanGSTZero='False' ", False)
            getSQLResult("Update tblControl set Ver='17.012'", False)
        End If

        If Val(Version) < "17.013" Then
            ' This completes the scheme fields that 17.006 left out for credit and debit notes.
            ' Afterwards every master table here has SchemeAmt and every detail table has
            ' SchemeValue.
            getSQLResult("ALTER TABLE tblCreditNoteMaster ADD SchemeAmt Money ", False)
            getSQLResult("ALTER TABLE tblCreditNoteDetails ADD SchemeValue Money ", False)

            getSQLResult("ALTER TABLE tblDebitNoteMaster ADD SchemeAmt Money ", False)
            getSQLResult("ALTER TABLE tblDebitNoteDetails ADD SchemeValue Money ", False)

            ' The zero values are written only after all four ALTERs. A stop between the two
            ' groups of statements leaves the new columns present but NULL until the step runs
            ' again.
            getSQLResult("UPDATE tblCreditNoteMaster SET SchemeAmt='0.00'", False)
            getSQLResult("UPDATE tblCreditNoteDetails SET SchemeValue='0.00'", False)

            getSQLResult("UPDATE tblDebitNoteMaster SET SchemeAmt='0.00'", False)
            getSQLResult("UPDATE tblDebitNoteDetails SET SchemeValue='0.00'", False)

            getSQLResult("Update tblControl set Ver='17.013'", False)
        End If

        If Val(Version) < "17.014" Then
            ' The group name is stored as text in tblAccountMaster.Groupp, tblCashBook.AcGroup and
            ' tblGroupMaster.Name. All three are renamed together, so accounts and entries keep
            ' matching a group that exists.
            getSQLResult("Update tblAccountMaster set Groupp='Direct Expenses' where Groupp='Direct Expanse'", False)
            getSQLResult("Update tblAccountMaster set Groupp='Indirect Expenses' where Groupp='Indirect Expanse'", False)
            getSQLResult("Update tblAccountMaster set Groupp='Fixed Assets' where Groupp='Fixed Assest'", False)
            getSQLResult("Update tblAccountMaster set Groupp='Sundry Debtors' where Groupp='Sundry Debtor'", False)
            getSQLResult("Update tblAccountMaster set Groupp='Sundry Creditors' where Groupp='Sundry Creditor'", False)

            ' tblCashBook stores the group name under AcGroup, not Groupp, so its renames filter
            ' and set that column.
            getSQLResult("Update tblCashBook set AcGroup='Direct Expenses' where AcGroup='Direct Expanse'", False)
            getSQLResult("Update tblCashBook set AcGroup='Indirect Expenses' where AcGroup='Indirect Expanse'", False)
            getSQLResult("Update tblCashBook set AcGroup='Fixed Assets' where AcGroup='Fixed Assest'", False)
            getSQLResult("Update tblCashBook set AcGroup='Sundry Debtors' where AcGroup='Sundry Debtor'", False)
            getSQLResult("Update tblCashBook set AcGroup='Sundry Creditors' where AcGroup='Sundry Creditor'", False)

            ' The group rows themselves are renamed last. Any step that selects groups by the new
            ' names, such as 18.009, must come after this one.
            getSQLResult("Update tblGroupMaster set Name='Direct Expenses' where Name='Direct Expanse'", False)
            getSQLResult("Update tblGroupMaster set Name='Indirect Expenses' where Name='Indirect Expanse'", False)
            getSQLResult("Update tblGroupMaster set Name='Fixed Assets' where Name='Fixed Assest'", False)
            getSQLResult("Update tblGroupMaster set Name='Sundry Debtors' where Name='Sundry Debtor'", False)
            getSQLResult("Update tblGroupMaster set Name='Sundry Creditors' where Name='Sundry Creditor'", False)
            getSQLResult("Update tblControl set Ver='17.014'", False)

        End If

        If Val(Version) < "17.015" Then
            getSQLResult("Update tblPrintingMaster set H1='INVOICE' where  Sections='Sales' or Sections='Invoice' or Sections='Purchase' ", False)
            ' The Credit and Debit Note sections added at 18.022 are spelled 'Challan' without the
            ' dot, so these CHALLAN updates never reach them.
            getSQLResult("Update tblPrintingMaster set H1='CHALLAN' where  Sections='Challan.' ", False)
            getSQLResult("Update tblControl set Ver='17.015'", False)

        End If

        If Val(Version) < "17.016" Then
            ' Ten free text columns, C1 to C10, are added to products with no values. Their
            ' captions and Show and Stop flags are added later, at 17.023, on tblProductControl.
            getSQLResult("Alter Table tblProductMaster Add C1 Varchar(50),C2 Varchar(50),C3 Varchar(50),C4 Varchar(50),C5 Varchar(50),C6 Varchar(50),C7 Varchar(50),C8 Varchar(50),C9 Varchar(50),C10 Varchar(50) ", False)
            getSQLResult("Update tblControl set Ver='17.016'", False)
        End If
        If Val(Version) < "17.017" Then
            ' These are the same statements as 17.015. They set fixed text only, so running them
            ' again gives the same result.
            getSQLResult("Update tblPrintingMaster set H1='INVOICE' where  Sections='Sales' or Sections='Invoice' or Sections='Purchase' ", False)
            getSQLResult("Update tblPrintingMaster set H1='CHALLAN' where  Sections='Challan.' ", False)
            getSQLResult("Update tblControl set Ver='17.017'", False)
        End If

        If Val(Version) < "17.018" Then
            ' These columns are added before the loop below, which writes into them.
            getSQLResult("Alter Table tblSalesDetails Add GSTIN Varchar(50),StateCode Varchar(50)", False)
            getSQLResult("Alter Table tblSalesDetails2 Add GSTIN Varchar(50),StateCode Varchar(50)", False)
            ' The column order in this SELECT fixes what the loop variables hold: Var1 is the
            ' GSTIN, Var2 the State, Var3 the StateCode and Var4 the AccountNo.
            mytable = getSQLResult("Select GSTIN,State,StateCode,AccountNo from tblAccountMaster", False)
            ' The loop runs once per account and issues four UPDATEs each time, so this step's
            ' work grows with the number of accounts.
            For i = 0 To mytable.Rows.Count - 1
                Var1 = mytable.Rows(i).Item(0).ToString
                Var2 = mytable.Rows(i).Item(1).ToString
                Var3 = mytable.Rows(i).Item(2).ToString
                Var4 = mytable.Rows(i).Item(3).ToString
                ' Sales dated on or after the date in the #...# literal take the account's current
                ' GSTIN (into Tin), State and StateCode; earlier sales are left as saved. Single
                ' quotes are doubled in every value built into SQL, so a value containing ' still
                ' closes its literal correctly.
                getSQLResult("Update tblSalesMaster set Tin='" & Replace(Var1, "'", "''") & "',State='" & Replace(Var2, "'", "''") & "',StateCode='" & Replace(Var3, "'", "''") & "'  where AccountNo='" & Replace(Var4, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                ' Detail rows take GSTIN and StateCode but not State; the detail tables get no
                ' State column in this step. The master tables store the same GSTIN under Tin.
                getSQLResult("Update tblSalesDetails set GSTIN='" & Replace(Var1, "'", "''") & "',StateCode='" & Replace(Var3, "'", "''") & "'  where AccountNo='" & Replace(Var4, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                ' Only the first two sales series are refreshed in this loop. tblSalesMaster3 and
                ' its details get their GSTIN values at 17.026.
                getSQLResult("Update tblSalesMaster2 set Tin='" & Replace(Var1, "'", "''") & "',State='" & Replace(Var2, "'", "''") & "',StateCode='" & Replace(Var3, "'", "''") & "'  where AccountNo='" & Replace(Var4, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                getSQLResult("Update tblSalesDetails2 set GSTIN='" & Replace(Var1, "'", "''") & "',StateCode='" & Replace(Var3, "'", "''") & "'  where AccountNo='" & Replace(Var4, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
            Next

            ' The product list is held in mytable2 because mytable is overwritten inside the loop
            ' by the max(Id) query. Reading both into one table would replace the list while it is
            ' being walked.
            mytable2 = getSQLResult("Select HSNCode,ProductId from tblProductMaster", False)
            For i = 0 To mytable2.Rows.Count - 1
                Var1 = mytable2.Rows(i).Item(0).ToString
                ' Blank HSN codes are skipped, and a code already in tblGeneralMaster is not added
                ' again. The check runs after each insert, so ten products sharing one code
                ' produce one row.
                If Var1 <> "" Then
                    ' The check looks at Name across all of tblGeneralMaster, not only the 'HSN
                    ' Code' group. A code equal to a name in another group is therefore not added.
                    If isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(Var1, "'", "''") & "' ") = False Then
                        ' max(Id) compares Id as text. It gives the true maximum only while every
                        ' Id keeps the "G" plus seven digits form.
                        mytable = getSQLResult("Select max(Id) from tblGeneralMaster", False)
                        Var2 = mytable.Rows(0).Item(0).ToString
                        If Var2 = "" Then
                            Var2 = "G0000001"
                        Else
                            ' The "G" is stripped, the number gets one added, and it is padded
                            ' back: "G0000123" becomes "G0000124". An empty table returns NULL,
                            ' whose ToString is "", which gives "G0000001".
                            Var2 = "G" & Format(CInt(Val(Mid(Var2, 2, Var2.Length)) + 1), "0000000")
                        End If
                        ' New rows are stamped with the current UserId and UserName.
                        strQuery = "Insert into tblGeneralMaster (UIdNew,UNameNew,Id,Name,Groupp) values('" & Replace(UserId, "'", "''") & "','" & Replace(UserName, "'", "''") & "','" & Var2 & "','" & Replace(Var1, "'", "''") & "','HSN Code') "
                        getSQLResult(strQuery, False)
                    End If
                End If
            Next
            ' This title replaces the 'INVOICE' set at 17.015 and 17.017. On an old database those
            ' steps run first, so 'GST TAX INVOICE' is the value that remains.
            getSQLResult("Update tblPrintingMaster set H1='GST TAX INVOICE' where  Sections='Sales' or Sections='Invoice' or Sections='Purchase' ", False)
            getSQLResult("Update tblPrintingMaster set H1='CHALLAN' where  Sections='Challan.' ", False)
            getSQLResult("Update tblControl set Ver='17.018'", False)
        End If

        If Val(Version) < "17.019" Then
            ' ReturnType goes onto the first two sales series only. tblSalesMaster3 and
            ' tblSalesDetails3 receive it at 17.022.
            getSQLResult("Alter Table tblSalesMaster Add ReturnType Varchar(50)", False)
            getSQLResult("Alter Table tblSalesDetails Add ReturnType Varchar(50)", False)
            getSQLResult("Alter Table tblSalesMaster2 Add ReturnType Varchar(50)", False)
            getSQLResult("Alter Table tblSalesDetails2 Add ReturnType Varchar(50)", False)
            ' Every sales row is first marked 'b2cs'. The 17.022 and 17.026 steps then change rows
            ' whose account has a GSTIN, so those steps must stay after this one.
            getSQLResult("Update tblSalesDetails set ReturnType='b2cs'", False)
            getSQLResult("Update tblSalesDetails2 set ReturnType='b2cs'", False)
            getSQLResult("Update tblSalesMaster set ReturnType='b2cs'", False)
            getSQLResult("Update tblSalesMaster2 set ReturnType='b2cs'", False)

            ' These repeat the 17.014 renames across the same three tables. Rows already renamed
            ' no longer match and stay as they are.
            getSQLResult("Update tblAccountMaster set Groupp='Direct Expenses' where Groupp='Direct Expanse'", False)
            getSQLResult("Update tblAccountMaster set Groupp='Indirect Expenses' where Groupp='Indirect Expanse'", False)
            getSQLResult("Update tblAccountMaster set Groupp='Fixed Assets' where Groupp='Fixed Assest'", False)
            getSQLResult("Update tblAccountMaster set Groupp='Sundry Debtors' where Groupp='Sundry Debtor'", False)
            getSQLResult("Update tblAccountMaster set Groupp='Sundry Creditors' where Groupp='Sundry Creditor'", False)

            getSQLResult("Update tblCashBook set AcGroup='Direct Expenses' where AcGroup='Direct Expanse'", False)
            getSQLResult("Update tblCashBook set AcGroup='Indirect Expenses' where AcGroup='Indirect Expanse'", False)
            getSQLResult("Update tblCashBook set AcGroup='Fixed Assets' where AcGroup='Fixed Assest'", False)
            getSQLResult("Update tblCashBook set AcGroup='Sundry Debtors' where AcGroup='Sundry Debtor'", False)
            getSQLResult("Update tblCashBook set AcGroup='Sundry Creditors' where AcGroup='Sundry Creditor'", False)

            getSQLResult("Update tblGroupMaster set Name='Direct Expenses' where Name='Direct Expanse'", False)
            getSQLResult("Update tblGroupMaster set Name='Indirect Expenses' where Name='Indirect Expanse'", False)
            getSQLResult("Update tblGroupMaster set Name='Fixed Assets' where Name='Fixed Assest'", False)
            getSQLResult("Update tblGroupMaster set Name='Sundry Debtors' where Name='Sundry Debtor'", False)
            getSQLResult("Update tblGroupMaster set Name='Sundry Creditors' where Name='Sundry Creditor'", False)
            getSQLResult("Update tblControl set Ver='17.019'", False)
        End If
        If Val(Version) < "17.020" Then
            getSQLResult("Update tblControl set Ver='17.020'", False)
        End If

        If Val(Version) < "17.021" Then
            ' After this, no product has a CBPack of '0' or blank; such rows get '1'.
            getSQLResult("Update tblProductMaster set CBPack='1' where CBPack='0' or  CBPack='' ", False)

            ' OpeningValue is a Money column, yet the updates below write quoted text such as
            ' '546.00' into it.
            getSQLResult("Alter Table tblStockMaster Add OpeningValue Money", False)
            ' Every row starts at '0', so batches not from the Product Master still hold a value
            ' after the loop.
            getSQLResult("Update tblStockMaster set OpeningValue='0'", False)
            ' Only batches whose DetailsFrom is 'Product Master' are valued here. 17.034 later
            ' marks older batches as 'Product Master' and values them the same way.
            mytable = getSQLResult("Select BatchId,OpeningQty,PurchaseRate from tblStockMaster where Detailsfrom='Product Master' order by BatchId", False)
            For i = 0 To mytable.Rows.Count - 1
                Var1 = mytable.Rows(i).Item(0).ToString
                ' The opening value is quantity times purchase rate, to two decimals: OpeningQty
                ' 12 and PurchaseRate 45.5 give "546.00". Val turns a blank or non-numeric field
                ' into 0, which gives "0.00".
                Var2 = Format(CDec(Val(mytable.Rows(i).Item(1).ToString) * Val(mytable.Rows(i).Item(2).ToString)), "0.00")
                ' Each batch is updated by BatchId. Two stock rows that share a BatchId both
                ' receive the value of whichever row is processed last.
                getSQLResult("Update tblStockMaster set OpeningValue='" & Var2 & "' where BatchId='" & Replace(Var1, "'", "''") & "'", False)
            Next
            getSQLResult("Update tblControl set Ver='17.021'", False)
        End If

        If Val(Version) < "17.022" Then
            getSQLResult("Alter Table tblSalesMaster3 Add ReturnType Varchar(50),GSTIN Varchar(50)", False)
            getSQLResult("Alter Table tblSalesDetails3 Add ReturnType Varchar(50),GSTIN Varchar(50)", False)

            ' Accounts with no State get the default State, StateCode and 'Intrastate' shown here.
            ' Detail rows whose account is missing fall back to the same state code below.
            getSQLResult("Update tblAccountMaster set State='Jharkhand',StateCode='20',BillingType='Intrastate' where State='' ", False)

            ' These repeat the 17.019 reset, so rows saved between that step and this one also
            ' start from 'b2cs' before the loop below decides each line.
            getSQLResult("Update tblSalesDetails set ReturnType='b2cs'", False)
            getSQLResult("Update tblSalesDetails2 set ReturnType='b2cs'", False)
            getSQLResult("Update tblSalesMaster set ReturnType='b2cs'", False)
            getSQLResult("Update tblSalesMaster2 set ReturnType='b2cs'", False)
            ' Master rows with a blank StateCode get the same default state as the accounts above.
            ' The loop below then sets StateCode on each detail line from its account.
            getSQLResult("Update tblSalesMaster set State='Jharkhand',StateCode='20' where StateCode='' ", False)

            ' Only tblSalesDetails is walked here. Its rows are held in mytable2 because mytable
            ' is reused for the account lookup inside the loop.
            mytable2 = getSQLResult("Select AccountNo,InvNo,SL from tblSalesDetails where Dated>=#01-Jul-17#", False)
            ' Each detail line looks up its account again, so the result depends only on the
            ' account's current GSTIN and StateCode, not on what the bill held.
            For i = 0 To mytable2.Rows.Count - 1
                Var1 = mytable2.Rows(i).Item(0).ToString
                Var2 = mytable2.Rows(i).Item(1).ToString
                Var3 = mytable2.Rows(i).Item(2).ToString
                ' A detail row whose AccountNo has no matching account gets a blank GSTIN and the
                ' default state code.
                mytable = getSQLResult("Select GSTIN,StateCode from tblAccountMaster where AccountNo='" & Replace(Var1, "'", "''") & "'", False)
                If mytable.Rows.Count > 0 Then
                    Var4 = mytable.Rows(0).Item(0).ToString
                    Var6 = mytable.Rows(0).Item(1).ToString
                Else
                    Var4 = ""
                    Var6 = "20"
                End If
                ' Buyers with a blank GSTIN get 'b2cs'. Registered buyers get a blank ReturnType
                ' here and 'b2b' at 17.026.
                If Var4 = "" Then
                    Var5 = "b2cs"
                Else
                    Var5 = ""
                End If
                ' SL goes into the SQL without quotes, so it must hold a number. InvNo plus SL
                ' selects one detail line.
                strQuery = "Update tblSalesDetails set GSTIN='" & Replace(Var4, "'", "''") & "',ReturnType='" & Var5 & "',StateCode='" & Replace(Var6, "'", "''") & "' where InvNo='" & Replace(Var2, "'", "''") & "' and SL=" & Var3 & " "
                getSQLResult(strQuery, False)
            Next
            getSQLResult("Update tblControl set Ver='17.022'", False)
        End If

        If Val(Version) < "17.023" Then
            ' All twelve cash-book GST fields are added in one ALTER and filled by the next
            ' statement, with DealerType defaulting to 'Intrastate'.
            getSQLResult("Alter Table tblCashBook Add GSTIN Varchar(50),State Varchar(50),StateCode Varchar(20),DealerType Varchar (20),GST Money,IGST Money, IGSTAmt Money,CGST Money, CGSTAmt Money,SGST Money, SGSTAmt Money,Total Money", False)
            getSQLResult("Update tblCashBook set GSTIN='',State='',StateCode='',DealerType='Intrastate',GST='0.00',IGST='0.00', IGSTAmt='0.00',CGST='0.00', CGSTAmt='0.00',SGST='0.00', SGSTAmt='0.00',Total='0.00'", False)

            getSQLResult("Alter Table tblProductMaster Add Cess2 Varchar(50)", False)
            ' Cess2 on products is text, like Cess, and holds '0.00' as a string. The detail
            ' tables below give Cess2 a Money type.
            getSQLResult("Update tblProductMaster set Cess2='0.00'", False)

            getSQLResult("Alter Table tblStockMaster Add NetRate2 Money", False)
            ' NetRate2 starts at zero for every batch. 17.031 and 17.033 compute it from purchase
            ' rates.
            getSQLResult("Update tblStockMaster set NetRate2='0.00'", False)

            getSQLResult("Alter Table tblSalesDetails Add Packing Varchar (15),Cess2 Money,Cess2On Money,Cess2Value Money ", False)
            ' Packing is added to tblSalesDetails but gets no value here. The tblSalesDetails2
            ' update below does set Packing to ''.
            getSQLResult("Update tblSalesDetails set Cess2='0.00',Cess2On='0.00',Cess2Value='0.00'", False)

            ' The three sales master tables get this same long column list. The purchase, credit
            ' note and debit note masters get only the GST slab and total columns, up to GSTTotal.
            getSQLResult("Alter Table tblSalesMaster Add TotalCB Varchar(25),TotalQty  Varchar(25),Cess2OnAmt Money,Cess2Amt Money,GST1 Money,GST2 Money,GST3 Money,GST4 Money,GST5 Money,GST6 Money,IGST1 Money,IGST2 Money,IGST3 Money,IGST4 Money,IGST5 Money,IGST6 Money,IGSTTotal Money,CGST1 Money,CGST2 Money,CGST3 Money,CGST4 Money,CGST5 Money,CGST6 Money,CGSTTotal Money,SGST1 Money,SGST2 Money,SGST3 Money,SGST4 Money,SGST5 Money,SGST6 Money,SGSTTotal Money   ,GSTTotal1 Money,GSTTotal2 Money,GSTTotal3 Money,GSTTotal4 Money,GSTTotal5 Money,GSTTotal6 Money,GSTTotal Money, Branch Varchar(50), TCS Money, RSA Money, Registration Money, Loyalti Money, Exchange Money, Shield Money, Taflon Money, Remodling Money, PaidAccessories Money, FreeAccessories Money, DONo Varchar (50),DODate Date,ReceivedOn Date,NoofDays Varchar(5),DOStatus Varchar(15), Hypothecation Varchar(50),FinanceAmount Money, DOAmount Money, DOPercentage Money, DOCommission Money, DOPayout Money, PolicyNo Varchar(50), PolicyDate Date, ValidOn Date, Insurance Varchar (50), Premium Money, OD Money, InsuranceCommission Money ,V1 Varchar(100),V2 Varchar(100),V3 Varchar(100),V4 Varchar(100),V5 Varchar(100),V6 Varchar(100),V7 Varchar(100),V8 Varchar(100),V9 Varchar(100),V10 Varchar(100) ", False)

            ' Date columns get a fixed date instead of NULL, and text columns get ''.
            getSQLResult("Update tblSalesMaster set TotalCB='',TotalQty='', Cess2OnAmt='0.00',Cess2Amt='0.00',GST1='0.00',GST2='0.00',GST3='0.00',GST4='0.00',GST5='0.00',GST6='0.00',IGST1='0.00',IGST2='0.00',IGST3='0.00',IGST4='0.00',IGST5='0.00',IGST6='0.00',IGSTTotal='0.00',CGST1='0.00',CGST2='0.00',CGST3='0.00',CGST4='0.00',CGST5='0.00',CGST6='0.00',CGSTTotal='0.00',SGST1='0.00',SGST2='0.00',SGST3='0.00',SGST4='0.00',SGST5='0.00',SGST6='0.00',SGSTTotal='0.00'   ,GSTTotal1='0.00',GSTTotal2='0.00',GSTTotal3='0.00',GSTTotal4='0.00',GSTTotal5='0.00',GSTTotal6='0.00',GSTTotal='0.00',Branch='', TCS='0.00', RSA='0.00', Registration='0.00', Loyalti='0.00', Exchange='0.00', Shield='0.00', Taflon='0.00', Remodling='0.00', PaidAccessories='0.00', FreeAccessories='0.00', DONo='',DODate='01-Jul-17',ReceivedOn='01-07-2017',NoofDays='',DOStatus='', Hypothecation='',FinanceAmount='0.00', DOAmount='0.00', DOPercentage='0.00', DOCommission='0.00', DOPayout='0.00', PolicyNo='', PolicyDate='01-Jul-2017', ValidOn='01-Jul-2017', Insurance='', Premium='0.00', OD='0.00', InsuranceCommission='0.00' ,V1='',V2='',V3='',V4='',V5='',V6='',V7='',V8='',V9='',V10='' ", False)

            getSQLResult("Alter Table tblSalesDetails2 Add Packing Varchar (15),Cess2 Money,Cess2On Money,Cess2Value Money ", False)
            getSQLResult("Update tblSalesDetails2 set Packing='',Cess2='0.00',Cess2On='0.00',Cess2Value='0.00'", False)

            getSQLResult("Alter Table tblSalesMaster2 Add TotalCB Varchar(25),TotalQty  Varchar(25),Cess2OnAmt Money,Cess2Amt Money,GST1 Money,GST2 Money,GST3 Money,GST4 Money,GST5 Money,GST6 Money,IGST1 Money,IGST2 Money,IGST3 Money,IGST4 Money,IGST5 Money,IGST6 Money,IGSTTotal Money,CGST1 Money,CGST2 Money,CGST3 Money,CGST4 Money,CGST5 Money,CGST6 Money,CGSTTotal Money,SGST1 Money,SGST2 Money,SGST3 Money,SGST4 Money,SGST5 Money,SGST6 Money,SGSTTotal Money   ,GSTTotal1 Money,GSTTotal2 Money,GSTTotal3 Money,GSTTotal4 Money,GSTTotal5 Money,GSTTotal6 Money,GSTTotal Money,Branch Varchar(50), TCS Money, RSA Money, Registration Money, Loyalti Money, Exchange Money, Shield Money, Taflon Money, Remodling Money, PaidAccessories Money, FreeAccessories Money, DONo Varchar (50),DODate Date,ReceivedOn Date,NoofDays Varchar(5),DOStatus Varchar(15), Hypothecation Varchar(50),FinanceAmount Money, DOAmount Money, DOPercentage Money, DOCommission Money, DOPayout Money, PolicyNo Varchar(50), PolicyDate Date, ValidOn Date, Insurance Varchar (50), Premium Money, OD Money, InsuranceCommission Money  ,V1 Varchar(100),V2 Varchar(100),V3 Varchar(100),V4 Varchar(100),V5 Varchar(100),V6 Varchar(100),V7 Varchar(100),V8 Varchar(100),V9 Varchar(100),V10 Varchar(100)  ", False)

            getSQLResult("Update tblSalesMaster2 set TotalCB='',TotalQty='', Cess2OnAmt='0.00',Cess2Amt='0.00',GST1='0.00',GST2='0.00',GST3='0.00',GST4='0.00',GST5='0.00',GST6='0.00',IGST1='0.00',IGST2='0.00',IGST3='0.00',IGST4='0.00',IGST5='0.00',IGST6='0.00',IGSTTotal='0.00',CGST1='0.00',CGST2='0.00',CGST3='0.00',CGST4='0.00',CGST5='0.00',CGST6='0.00',CGSTTotal='0.00',SGST1='0.00',SGST2='0.00',SGST3='0.00',SGST4='0.00',SGST5='0.00',SGST6='0.00',SGSTTotal='0.00'   ,GSTTotal1='0.00',GSTTotal2='0.00',GSTTotal3='0.00',GSTTotal4='0.00',GSTTotal5='0.00',GSTTotal6='0.00',GSTTotal='0.00',Branch='', TCS='0.00', RSA='0.00', Registration='0.00', Loyalti='0.00', Exchange='0.00', Shield='0.00', Taflon='0.00', Remodling='0.00', PaidAccessories='0.00', FreeAccessories='0.00', DONo='',DODate='01-Jul-17',ReceivedOn='01-07-2017',NoofDays='',DOStatus='', Hypothecation='',FinanceAmount='0.00', DOAmount='0.00', DOPercentage='0.00', DOCommission='0.00', DOPayout='0.00', PolicyNo='', PolicyDate='01-Jul-2017', ValidOn='01-Jul-2017', Insurance='', Premium='0.00', OD='0.00', InsuranceCommission='0.00' ,V1='',V2='',V3='',V4='',V5='',V6='',V7='',V8='',V9='',V10=''  ", False)

            getSQLResult("Alter Table tblSalesDetails3 Add Packing Varchar (15),Cess2 Money,Cess2On Money,Cess2Value Money ", False)
            ' As with tblSalesDetails, Packing on tblSalesDetails3 is left without a value.
            getSQLResult("Update tblSalesDetails3 set Cess2='0.00',Cess2On='0.00',Cess2Value='0.00'", False)

            getSQLResult("Alter Table tblSalesMaster3 Add TotalCB Varchar(25),TotalQty  Varchar(25),Cess2OnAmt Money,Cess2Amt Money,GST1 Money,GST2 Money,GST3 Money,GST4 Money,GST5 Money,GST6 Money,IGST1 Money,IGST2 Money,IGST3 Money,IGST4 Money,IGST5 Money,IGST6 Money,IGSTTotal Money,CGST1 Money,CGST2 Money,CGST3 Money,CGST4 Money,CGST5 Money,CGST6 Money,CGSTTotal Money,SGST1 Money,SGST2 Money,SGST3 Money,SGST4 Money,SGST5 Money,SGST6 Money,SGSTTotal Money   ,GSTTotal1 Money,GSTTotal2 Money,GSTTotal3 Money,GSTTotal4 Money,GSTTotal5 Money,GSTTotal6 Money,GSTTotal Money,Branch Varchar(50), TCS Money, RSA Money, Registration Money, Loyalti Money, Exchange Money, Shield Money, Taflon Money, Remodling Money, PaidAccessories Money, FreeAccessories Money, DONo Varchar (50),DODate Date,ReceivedOn Date,NoofDays Varchar(5),DOStatus Varchar(15), Hypothecation Varchar(50),FinanceAmount Money, DOAmount Money, DOPercentage Money, DOCommission Money, DOPayout Money, PolicyNo Varchar(50), PolicyDate Date, ValidOn Date, Insurance Varchar (50), Premium Money, OD Money, InsuranceCommission Money   ,V1 Varchar(100),V2 Varchar(100),V3 Varchar(100),V4 Varchar(100),V5 Varchar(100),V6 Varchar(100),V7 Varchar(100),V8 Varchar(100),V9 Varchar(100),V10 Varchar(100) ", False)

            getSQLResult("Update tblSalesMaster3 set TotalCB='',TotalQty='', Cess2OnAmt='0.00',Cess2Amt='0.00',GST1='0.00',GST2='0.00',GST3='0.00',GST4='0.00',GST5='0.00',GST6='0.00',IGST1='0.00',IGST2='0.00',IGST3='0.00',IGST4='0.00',IGST5='0.00',IGST6='0.00',IGSTTotal='0.00',CGST1='0.00',CGST2='0.00',CGST3='0.00',CGST4='0.00',CGST5='0.00',CGST6='0.00',CGSTTotal='0.00',SGST1='0.00',SGST2='0.00',SGST3='0.00',SGST4='0.00',SGST5='0.00',SGST6='0.00',SGSTTotal='0.00'   ,GSTTotal1='0.00',GSTTotal2='0.00',GSTTotal3='0.00',GSTTotal4='0.00',GSTTotal5='0.00',GSTTotal6='0.00',GSTTotal='0.00',Branch='', TCS='0.00', RSA='0.00', Registration='0.00', Loyalti='0.00', Exchange='0.00', Shield='0.00', Taflon='0.00', Remodling='0.00', PaidAccessories='0.00', FreeAccessories='0.00', DONo='',DODate='01-Jul-17',ReceivedOn='01-07-2017',NoofDays='',DOStatus='', Hypothecation='',FinanceAmount='0.00', DOAmount='0.00', DOPercentage='0.00', DOCommission='0.00', DOPayout='0.00', PolicyNo='', PolicyDate='01-Jul-2017', ValidOn='01-Jul-2017', Insurance='', Premium='0.00', OD='0.00', InsuranceCommission='0.00' ,V1='',V2='',V3='',V4='',V5='',V6='',V7='',V8='',V9='',V10=''  ", False)

            getSQLResult("Alter Table tblPurchaseDetails Add Packing Varchar (15),Cess2 Money,Cess2On Money,Cess2Value Money ", False)
            ' Packing on the purchase, credit note and debit note detail tables is also left NULL.
            ' Only Cess2 and its two companion columns are set to zero.
            getSQLResult("Update tblPurchaseDetails set Cess2='0.00',Cess2On='0.00',Cess2Value='0.00'", False)

            getSQLResult("Alter Table tblPurchaseMaster Add TotalCB Varchar(25),TotalQty  Varchar(25),Cess2OnAmt Money,Cess2Amt Money,GST1 Money,GST2 Money,GST3 Money,GST4 Money,GST5 Money,GST6 Money,IGST1 Money,IGST2 Money,IGST3 Money,IGST4 Money,IGST5 Money,IGST6 Money,IGSTTotal Money,CGST1 Money,CGST2 Money,CGST3 Money,CGST4 Money,CGST5 Money,CGST6 Money,CGSTTotal Money,SGST1 Money,SGST2 Money,SGST3 Money,SGST4 Money,SGST5 Money,SGST6 Money,SGSTTotal Money   ,GSTTotal1 Money,GSTTotal2 Money,GSTTotal3 Money,GSTTotal4 Money,GSTTotal5 Money,GSTTotal6 Money,GSTTotal Money  ", False)
            getSQLResult("Update tblPurchaseMaster set TotalCB='',TotalQty='', Cess2OnAmt='0.00',Cess2Amt='0.00',GST1='0.00',GST2='0.00',GST3='0.00',GST4='0.00',GST5='0.00',GST6='0.00',IGST1='0.00',IGST2='0.00',IGST3='0.00',IGST4='0.00',IGST5='0.00',IGST6='0.00',IGSTTotal='0.00',CGST1='0.00',CGST2='0.00',CGST3='0.00',CGST4='0.00',CGST5='0.00',CGST6='0.00',CGSTTotal='0.00',SGST1='0.00',SGST2='0.00',SGST3='0.00',SGST4='0.00',SGST5='0.00',SGST6='0.00',SGSTTotal='0.00'   ,GSTTotal1='0.00',GSTTotal2='0.00',GSTTotal3='0.00',GSTTotal4='0.00',GSTTotal5='0.00',GSTTotal6='0.00',GSTTotal='0.00'  ", False)

            getSQLResult("Alter Table tblCreditNoteDetails Add Packing Varchar (15),Cess2 Money,Cess2On Money,Cess2Value Money ", False)
            getSQLResult("Update tblCreditNoteDetails set Cess2='0.00',Cess2On='0.00',Cess2Value='0.00'", False)

            getSQLResult("Alter Table tblCreditNoteMaster Add TotalCB Varchar(25),TotalQty  Varchar(25),Cess2OnAmt Money,Cess2Amt Money,GST1 Money,GST2 Money,GST3 Money,GST4 Money,GST5 Money,GST6 Money,IGST1 Money,IGST2 Money,IGST3 Money,IGST4 Money,IGST5 Money,IGST6 Money,IGSTTotal Money,CGST1 Money,CGST2 Money,CGST3 Money,CGST4 Money,CGST5 Money,CGST6 Money,CGSTTotal Money,SGST1 Money,SGST2 Money,SGST3 Money,SGST4 Money,SGST5 Money,SGST6 Money,SGSTTotal Money   ,GSTTotal1 Money,GSTTotal2 Money,GSTTotal3 Money,GSTTotal4 Money,GSTTotal5 Money,GSTTotal6 Money,GSTTotal Money  ", False)
            getSQLResult("Update tblCreditNoteMaster set TotalCB='',TotalQty='', Cess2OnAmt='0.00',Cess2Amt='0.00',GST1='0.00',GST2='0.00',GST3='0.00',GST4='0.00',GST5='0.00',GST6='0.00',IGST1='0.00',IGST2='0.00',IGST3='0.00',IGST4='0.00',IGST5='0.00',IGST6='0.00',IGSTTotal='0.00',CGST1='0.00',CGST2='0.00',CGST3='0.00',CGST4='0.00',CGST5='0.00',CGST6='0.00',CGSTTotal='0.00',SGST1='0.00',SGST2='0.00',SGST3='0.00',SGST4='0.00',SGST5='0.00',SGST6='0.00',SGSTTotal='0.00'   ,GSTTotal1='0.00',GSTTotal2='0.00',GSTTotal3='0.00',GSTTotal4='0.00',GSTTotal5='0.00',GSTTotal6='0.00',GSTTotal='0.00'  ", False)

            getSQLResult("Alter Table tblDebitNoteDetails Add Packing Varchar (15),Cess2 Money,Cess2On Money,Cess2Value Money ", False)
            getSQLResult("Update tblDebitNoteDetails set Cess2='0.00',Cess2On='0.00',Cess2Value='0.00'", False)

            getSQLResult("Alter Table tblDebitNoteMaster Add TotalCB Varchar(25),TotalQty  Varchar(25),Cess2OnAmt Money,Cess2Amt Money,GST1 Money,GST2 Money,GST3 Money,GST4 Money,GST5 Money,GST6 Money,IGST1 Money,IGST2 Money,IGST3 Money,IGST4 Money,IGST5 Money,IGST6 Money,IGSTTotal Money,CGST1 Money,CGST2 Money,CGST3 Money,CGST4 Money,CGST5 Money,CGST6 Money,CGSTTotal Money,SGST1 Money,SGST2 Money,SGST3 Money,SGST4 Money,SGST5 Money,SGST6 Money,SGSTTotal Money   ,GSTTotal1 Money,GSTTotal2 Money,GSTTotal3 Money,GSTTotal4 Money,GSTTotal5 Money,GSTTotal6 Money,GSTTotal Money  ", False)
            getSQLResult("Update tblDebitNoteMaster set TotalCB='',TotalQty='', Cess2OnAmt='0.00',Cess2Amt='0.00',GST1='0.00',GST2='0.00',GST3='0.00',GST4='0.00',GST5='0.00',GST6='0.00',IGST1='0.00',IGST2='0.00',IGST3='0.00',IGST4='0.00',IGST5='0.00',IGST6='0.00',IGSTTotal='0.00',CGST1='0.00',CGST2='0.00',CGST3='0.00',CGST4='0.00',CGST5='0.00',CGST6='0.00',CGSTTotal='0.00',SGST1='0.00',SGST2='0.00',SGST3='0.00',SGST4='0.00',SGST5='0.00',SGST6='0.00',SGSTTotal='0.00'   ,GSTTotal1='0.00',GSTTotal2='0.00',GSTTotal3='0.00',GSTTotal4='0.00',GSTTotal5='0.00',GSTTotal6='0.00',GSTTotal='0.00'  ", False)

            ' C1 to C10 here are the control entries for the product columns of the same names
            ' added at 17.016. All of them, and Cess2, start hidden, with 'False' in both the Show
            ' and Stop rows.
            getSQLResult1("Alter Table tblProductControl Add Cess2 Varchar(50),C1 Varchar(50),C2 Varchar(50),C3 Varchar(50),C4 Varchar(50),C5 Varchar(50),C6 Varchar(50),C7 Varchar(50),C8 Varchar(50),C9 Varchar(50),C10 Varchar(50) ", False)
            getSQLResult1("Update tblProductControl set Cess2='Cess Rs.',C1='C1',C2='C2',C3='C3',C4='C4',C5='C5',C6='C6',C7='C7',C8='C8',C9='C9',C10='C10'  where Desc='Text' ", False)
            getSQLResult1("Update tblProductControl set Cess2='False',C1='False',C2='False',C3='False',C4='False',C5='False',C6='False',C7='False',C8='False',C9='False',C10='False'  where Desc='Show' ", False)
            getSQLResult1("Update tblProductControl set Cess2='False',C1='False',C2='False',C3='False',C4='False',C5='False',C6='False',C7='False',C8='False',C9='False',C10='False'   where Desc='Stop' ", False)

            ' Each document control table gets a Cess column with the caption 'Cess' and 'False'
            ' in both flag rows. The six tables are handled identically.
            getSQLResult1("Alter Table tblSalesControl Add Cess Varchar(50)", False)
            getSQLResult1("Update tblSalesControl set Cess='Cess' where Desc='Text' ", False)
            getSQLResult1("Update tblSalesControl set Cess='False'  where Desc='Show' ", False)
            getSQLResult1("Update tblSalesControl set Cess='False'  where Desc='Stop' ", False)

            getSQLResult1("Alter Table tblSales2Control Add Cess Varchar(50)", False)
            getSQLResult1("Update tblSales2Control set Cess='Cess' where Desc='Text' ", False)
            getSQLResult1("Update tblSales2Control set Cess='False'  where Desc='Show' ", False)
            getSQLResult1("Update tblSales2Control set Cess='False'  where Desc='Stop' ", False)

            getSQLResult1("Alter Table tblSales3Control Add Cess Varchar(50)", False)
            getSQLResult1("Update tblSales3Control set Cess='Cess' where Desc='Text' ", False)
            getSQLResult1("Update tblSales3Control set Cess='False'  where Desc='Show' ", False)
            getSQLResult1("Update tblSales3Control set Cess='False'  where Desc='Stop' ", False)

            getSQLResult1("Alter Table tblCreditNoteControl Add Cess Varchar(50)", False)
            getSQLResult1("Update tblCreditNoteControl set Cess='Cess' where Desc='Text' ", False)
            getSQLResult1("Update tblCreditNoteControl set Cess='False'  where Desc='Show' ", False)
            getSQLResult1("Update tblCreditNoteControl set Cess='False'  where Desc='Stop' ", False)

            getSQLResult1("Alter Table tblDebitNoteControl Add Cess Varchar(50)", False)
            getSQLResult1("Update tblDebitNoteControl set Cess='Cess' where Desc='Text' ", False)
            getSQLResult1("Update tblDebitNoteControl set Cess='False'  where Desc='Show' ", False)
            getSQLResult1("Update tblDebitNoteControl set Cess='False'  where Desc='Stop' ", False)

            getSQLResult1("Alter Table tblPurchaseControl Add Cess Varchar(50)", False)
            getSQLResult1("Update tblPurchaseControl set Cess='Cess' where Desc='Text' ", False)
            getSQLResult1("Update tblPurchaseControl set Cess='False'  where Desc='Show' ", False)
            getSQLResult1("Update tblPurchaseControl set Cess='False'  where Desc='Stop' ", False)

            ' Blank CB becomes '0' in four detail tables. tblSalesDetails and tblSalesDetails3 are
            ' not included.
            getSQLResult("Update tblCreditNoteDetails set CB='0'  where CB='' ", False)
            getSQLResult("Update tblDebitNoteDetails set CB='0'  where CB='' ", False)
            getSQLResult("Update tblPurchaseDetails set CB='0'  where CB='' ", False)
            getSQLResult("Update tblSalesDetails2 set CB='0'  where CB='' ", False)

            getSQLResult("Update tblControl set Ver='17.023'", False)
        End If

        If Val(Version) < "17.024" Then
            ' This overwrites FF5 on every company row, replacing anything entered there before.
            getSQLResult("Update tblCompany set FF5='Our Software : Sample Solutions (www.vendor-one.example) Toll-free 1800-000-0001'", False)
            getSQLResult("Update tblControl set Ver='17.024'", False)
        End If

        If Val(Version) < "17.025" Then
            getSQLResult("Alter Table tblControl Add GSTAuto125 varchar(50)", False)
            ' GSTAuto125 starts as the text 'False' on every tblControl row.
            getSQLResult("Update tblControl set GSTAuto125='False'", False)
            getSQLResult("Update tblControl set Ver='17.025'", False)
        End If

        If Val(Version) < "17.026" Then
            ' For each account, documents dated on or after the literal date are rewritten from
            ' the account's current GSTIN. With a GSTIN, sales get 'b2b' and all listed tables get
            ' the Tin. Without one, Tin is cleared and sales get 'b2cs'. ReturnType therefore
            ' follows the account as it is now, not as it was when the bill was made.
            mytable = getSQLResult("Select AccountNo,GSTIn from tblAccountMaster order by AccountNo", False)
            For i = 0 To mytable.Rows.Count - 1
                Var1 = mytable.Rows(i).Item(0).ToString
                Var2 = mytable.Rows(i).Item(1).ToString
                If Var2 <> "" Then
                    getSQLResult("Update tblSalesMaster set Tin='" & Replace(Var2, "'", "''") & "',ReturnType='b2b' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails set GSTIN='" & Replace(Var2, "'", "''") & "',ReturnType='b2b' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    getSQLResult("Update tblSalesMaster2 set Tin='" & Replace(Var2, "'", "''") & "',ReturnType='b2b' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails2 set GSTIN='" & Replace(Var2, "'", "''") & "',ReturnType='b2b' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    getSQLResult("Update tblSalesMaster3 set Tin='" & Replace(Var2, "'", "''") & "',ReturnType='b2b' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails3 set GSTIN='" & Replace(Var2, "'", "''") & "',ReturnType='b2b' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    ' Purchases and notes carry only Tin, so they get no ReturnType in either
                    ' branch of this loop.
                    getSQLResult("Update tblPurchaseMaster set Tin='" & Replace(Var2, "'", "''") & "' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    getSQLResult("Update tblCreditNoteMaster set Tin='" & Replace(Var2, "'", "''") & "' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    getSQLResult("Update tblDebitNoteMaster set Tin='" & Replace(Var2, "'", "''") & "' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                Else
                    getSQLResult("Update tblSalesMaster set Tin='',ReturnType='b2cs' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails set GSTIN='',ReturnType='b2cs' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    getSQLResult("Update tblSalesMaster2 set Tin='',ReturnType='b2cs' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails2 set GSTIN='',ReturnType='b2cs' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    getSQLResult("Update tblSalesMaster3 set Tin='',ReturnType='b2cs' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails3 set GSTIN='',ReturnType='b2cs' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    getSQLResult("Update tblPurchaseMaster set Tin='' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    getSQLResult("Update tblCreditNoteMaster set Tin='' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)

                    getSQLResult("Update tblDebitNoteMaster set Tin='' where AccountNo='" & Replace(Var1, "'", "''") & "' and Dated >=#01-Jul-17# ", False)
                End If
            Next

            getSQLResult("Update tblControl set Ver='17.026'", False)
        End If

        If Val(Version) < "17.027" Then
            ' Hypothecation and Insurance become 'General' groups with SL 79 and 80. The sales
            ' masters gained columns of the same names at 17.023.
            getSQLResult("Insert Into tblGroupMaster(SL,Name,Groupp,Status) Values(79,'Hypothecation','General','Close')", False)
            getSQLResult("Insert Into tblGroupMaster(SL,Name,Groupp,Status) Values(80,'Insurance','General','Close')", False)
            getSQLResult("Update tblControl set Ver='17.027'", False)
        End If

        If Val(Version) < "17.028" Then
            ' StateCode on tblSalesDetails3 is added without a starting value.
            getSQLResult("Alter Table tblSalesDetails3 Add StateCode Varchar(20) ", False)
            ' Every cash-book StateCode is reset to '', replacing any values written since 17.023
            ' added the column.
            getSQLResult("Update tblCashBook set StateCode=''", False)
            getSQLResult("Update tblControl set Ver='17.028'", False)
        End If

        If Val(Version) < "17.029" Then
            ' FillVacantInv is not added anywhere in this method, so the column must already exist
            ' on tblControl. It is set with the bare word False.
            getSQLResult("Update tblControl set FillVacantInv=False", False)
            getSQLResult("Update tblControl set Ver='17.029'", False)
        End If

        If Val(Version) < "17.030" Then
            getSQLResult("Alter table tblControl add SalesGridBatch varchar(50)", False)
            ' SalesGridBatch starts as the text 'False' on every settings row.
            getSQLResult("Update tblControl set SalesGridBatch='False'", False)
            getSQLResult("Update tblControl set Ver='17.030'", False)
        End If

        If Val(Version) < "17.031" Then
            Try
                ' NetRate2 starts from the batch's PurchaseRate. When a purchase line exists, it
                ' is replaced by that line's rate after its special discount.
                mytable2 = getSQLResult("Select BatchId,PurchaseRate from tblStockMaster order by BatchId", False)
                ' Every stock batch is visited, not only purchase batches. Batches from the
                ' product master therefore get their NetRate2 from PurchaseRate.
                For i = 0 To mytable2.Rows.Count - 1
                    ' BatchId is the same variable the later stock loops use. Var1 starts as the
                    ' batch's PurchaseRate text and is replaced only when a purchase line exists.
                    BatchId = mytable2.Rows(i).Item(0).ToString
                    Var1 = mytable2.Rows(i).Item(1).ToString
                    ' The existence check comes first so that the SELECT below has a row to read
                    ' before Rows(0) is used.
                    If isidexist("select count(BatchId) from tblPurchaseDetails where BatchId = '" & Replace(BatchId, "'", "''") & "' ") = True Then
                        ' If one BatchId has several purchase lines, only the first one returned
                        ' counts.
                        mytable = getSQLResult("Select Rate,SplDisc from tblPurchaseDetails where  BatchId = '" & Replace(BatchId, "'", "''") & "' ", False)
                        Var2 = mytable.Rows(0).Item(0).ToString
                        Var3 = mytable.Rows(0).Item(1).ToString
                        ' Val gives a Double, and the string "0" is converted for the comparison.
                        ' A SplDisc of 0, blank or non-numeric text therefore leaves Rate
                        ' unchanged.
                        If Val(Var3) <> "0" Then
                            ' SplDisc is a percentage of Rate. Rate 200 with SplDisc 10 gives 200
                            ' - 20 = 180, stored as "180.00".
                            Var4 = Val(Var2) * Val(Var3) / 100
                            Var2 = Val(Var2) - Val(Var4)
                        End If
                        ' With no discount, Var1 becomes Val(Rate) directly: Rate 200 with SplDisc
                        ' 0 gives 200.
                        Var1 = Val(Var2)
                    End If
                    ' A blank PurchaseRate on a batch with no purchase line ends up as "0.00".
                    Var1 = Format(CDec(Val(Var1)), "0.00")
                    getSQLResult("Update tblStockMaster set NetRate2='" & Var1 & "' where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                Next
                getSQLResult("Update tblControl set Ver='17.031'", False)
            Catch
                ' A failure shows Err.Description and stops here, before any later step writes a
                ' higher Ver, so this step runs again on the next start.
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "17.032" Then
            ' Only cash-mode rows have AdjustInBank set to ''. 17.037 repeats this same update.
            getSQLResult("Update tblCashBook set AdjustInBank='' where Mode='Cash'", False)
            getSQLResult("Update tblControl set Ver='17.032'", False)
        End If

        If Val(Version) < "17.033" Then
            Try
                ' SL is blanked first, so batches that no longer match a purchase line end up
                ' blank rather than keeping an old value.
                getSQLResult("Update tblStockMaster set SL=''", False)
                ' Only batches from purchases are linked here, and the lookup needs both BatchId
                ' and PurNo to match. A batch whose purchase line carries a different PurNo finds
                ' nothing and keeps its SL blank.
                mytable2 = getSQLResult("Select BatchId,PurNo from tblStockMaster where DetailsFrom='Purchase' order by BatchId", False)
                For i = 0 To mytable2.Rows.Count - 1
                    BatchId = mytable2.Rows(i).Item(0).ToString
                    Var1 = mytable2.Rows(i).Item(1).ToString
                    ' If several lines match, the first row returned supplies SL. A blank SL on
                    ' that line leaves the stock SL blank.
                    mytable = getSQLResult("Select SL from tblPurchaseDetails where  BatchId = '" & Replace(BatchId, "'", "''") & "' and PurNo='" & Replace(Var1, "'", "''") & "' ", False)
                    If mytable.Rows.Count > 0 Then
                        Var2 = mytable.Rows(0).Item(0).ToString
                        If Var2 <> "" Then
                            getSQLResult("Update tblStockMaster set SL='" & Replace(Var2, "'", "''") & "' where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                        End If
                    End If
                Next

                ' This pass covers every batch. Batches with no purchase line matching both
                ' BatchId and PurNo keep PurchaseRate as NetRate2.
                mytable2 = getSQLResult("Select BatchId,PurchaseRate,PurNo from tblStockMaster order by BatchId", False)
                For i = 0 To mytable2.Rows.Count - 1
                    BatchId = mytable2.Rows(i).Item(0).ToString
                    Var1 = mytable2.Rows(i).Item(1).ToString
                    Var2 = mytable2.Rows(i).Item(2).ToString
                    ' The existence check uses the same two-field match as the SELECT below, so
                    ' Rows(0) is read only after a matching row has been counted.
                    If isidexist("select count(BatchId) from tblPurchaseDetails where BatchId = '" & Replace(BatchId, "'", "''") & "' and PurNo='" & Replace(Var2, "'", "''") & "' ") = True Then
                        mytable = getSQLResult("Select Amount,SplDiscValue,Qty,Free from tblPurchaseDetails where  BatchId = '" & Replace(BatchId, "'", "''") & "' and PurNo='" & Replace(Var2, "'", "''") & "' ", False)
                        ' Each field goes through Val, so a blank Amount, SplDiscValue, Qty or
                        ' Free counts as 0.
                        Var3 = Val(mytable.Rows(0).Item(0).ToString)
                        Var4 = Val(mytable.Rows(0).Item(1).ToString)
                        Var5 = Val(mytable.Rows(0).Item(2).ToString)
                        Var6 = Val(mytable.Rows(0).Item(3).ToString)
                        ' Net cost per unit spreads the amount over free units as well. Amount
                        ' 1000, SplDiscValue 100, Qty 8 and Free 1 give 900 / 9 = 100.
                        Var3 = Val(Val(Var3) - Val(Var4)) / Val(Val(Var5) + Val(Var6))
                        ' The lower of the computed cost and PurchaseRate is kept. With
                        ' PurchaseRate 110 the result is "100.00"; with 90 it stays "90.00".
                        If Val(Var3) > Val(Var1) Then
                            Var1 = Var1
                        Else
                            Var1 = Val(Var3)
                        End If
                    End If
                    Var1 = Format(CDec(Val(Var1)), "0.00")
                    getSQLResult("Update tblStockMaster set NetRate2='" & Var1 & "' where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                Next
                ' From here on each step also moves Version in memory. Earlier steps leave it at
                ' the value read at the start. That value is still below every later threshold, so
                ' each pending step runs once, in file order, either way.
                Version = "17.033"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "17.034" Then
            Try
                ' Batches opened before the literal date count as opening stock. DetailsFrom
                ' becomes 'Product Master' and OpeningValue is recomputed the same way as at
                ' 17.021.
                mytable2 = getSQLResult("Select BatchId,OpeningQty,PurchaseRate from tblStockMaster where OpeningDate<#01-Apr-17# order by BatchId", False)
                For i = 0 To mytable2.Rows.Count - 1
                    BatchId = mytable2.Rows(i).Item(0).ToString
                    Var1 = mytable2.Rows(i).Item(1).ToString
                    Var2 = mytable2.Rows(i).Item(2).ToString
                    ' Var3 is OpeningQty times PurchaseRate to two decimals: 5 times 20.25 gives
                    ' '101.25'.
                    Var3 = Format(CDec(Val(Var1) * Val(Var2)), "0.00")
                    getSQLResult("Update tblStockMaster set DetailsFrom='Product Master',OpeningValue='" & Var3 & "' where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                Next
                Version = "17.034"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "17.035" Then
            Try

                ' Anything thrown by either CREATE TABLE skips the rest of this step, including
                ' the two group inserts and the Ver write, and goes to the Catch.
                getSQLResult("CREATE TABLE tblLabor(Id int,Groupp varchar(255),Category varchar(255),Dated Date, AccountNo varchar(255),Contractor varchar(255),BagSize varchar(255),NoofBag varchar(255),Weight varchar(255),Rate Money,Amount Money,TruckNo varchar(255),Remarks varchar(255))", False)
                getSQLResult("CREATE TABLE tblPurchasePaddy(Id int,InvNo varchar(255),Dated Date, AccountNo varchar(255),AccountName varchar(255),Address varchar(255),Groupp varchar(255),Mode varchar(255),VehicleNo varchar(255),GrossWeight varchar(255),TyreWeight varchar(255),PaddyWeight varchar(255),TotalBag varchar(255),Lamba varchar(255),DagiLamba varchar(255),Mota varchar(255),DagiMota varchar(255),Mansuri varchar(255),DagiMansuri varchar(255),Katarni varchar(255),Moisture varchar(255),Khakhari varchar(255),Dust varchar(255),Others varchar(255),Remarks varchar(255),Rate Money, Amount Money, Deduction Money, NetPayable Money)", False)
                ' tblControl gets nine columns named after the quality fields of tblPurchasePaddy.
                ' No value is set for them here.
                getSQLResult("Alter Table tblControl Add DagiLamba varchar(255),Mota varchar(255),DagiMota varchar(255),Mansuri varchar(255),DagiMansuri varchar(255),Katarni varchar(255),Moisture varchar(255),Dust varchar(255),Khakhari varchar(255) ", False)
                ' 'Contractor' is seeded as an Account group and 'Category' as a General group.
                ' Their names match the Contractor and Category fields of tblLabor.
                getSQLResult("Insert into tblGroupMaster(SL,Name,Groupp,Status) values(81,'Contractor','Account','Close')", False)
                getSQLResult("Insert into tblGroupMaster(SL,Name,Groupp,Status) values(82,'Category','General','Close')", False)
                Version = "17.035"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "17.036" Then
            Try
                ' Station is copied from each account to every sales detail row with that
                ' AccountNo, in all three series and with no date limit. It replaces whatever
                ' Station those rows held.
                mytable = getSQLResult("Select AccountNo,Station from tblAccountMaster ", False)
                For i = 0 To mytable.Rows.Count - 1
                    Var1 = mytable.Rows(i).Item(0).ToString
                    Var2 = mytable.Rows(i).Item(1).ToString
                    getSQLResult("Update tblSalesDetails set Station='" & Replace(Var2, "'", "''") & "'  where AccountNo='" & Replace(Var1, "'", "''") & "'  ", False)
                    getSQLResult("Update tblSalesDetails2 set Station='" & Replace(Var2, "'", "''") & "'  where AccountNo='" & Replace(Var1, "'", "''") & "'  ", False)
                    getSQLResult("Update tblSalesDetails3 set Station='" & Replace(Var2, "'", "''") & "'  where AccountNo='" & Replace(Var1, "'", "''") & "'  ", False)
                Next
                Version = "17.036"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "17.037" Then
            Try
                getSQLResult("Update tblCashBook set AdjustInBank=''  where Mode='Cash' ", False)
                Version = "17.037"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "17.038" Then
            Try
                getSQLResult("Alter table tblAccountMaster Add GSTINDate Date ", False)
                ' Every account gets the same GSTINDate, written with the literal date used in the
                ' GST steps above, whether or not the account has a GSTIN.
                getSQLResult("Update tblAccountMaster set GSTINDate='01-Jul-17' ", False)
                Version = "17.038"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try

        End If

        If Val(Version) < "17.039" Then
            Try
                getSQLResult("Alter table tblControl Add SalesRateDecimal Varchar(2) ", False)
                getSQLResult("Alter table tblControl Add PurchaseRateDecimal Varchar(2) ", False)
                ' Default decimal places are 2 for sales rates and 4 for purchase rates.
                getSQLResult("Update tblControl set SalesRateDecimal='2',PurchaseRateDecimal='4' ", False)

                Version = "17.039"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If
        If Val(Version) < "17.040" Then
            Try
                getSQLResult("Alter table tblPurchasePaddy Add DF Varchar(20) ", False)
                ' DF is set to 'Invoice' on every paddy purchase, the same value SDF and PDF
                ' received at 17.006.
                getSQLResult("Update tblPurchasePaddy set DF='Invoice' ", False)
                ' Version moves to 17.040 before the loop. If the loop throws, the in-memory value
                ' is already ahead of the stored Ver, but the Catch exits at once, so no later
                ' gate compares against it.
                Version = "17.040"
                mytable = getSQLResult("Select Id from tblPurchasePaddy", False)
                For i = 0 To mytable.Rows.Count - 1
                    Var1 = mytable.Rows(i).Item(0).ToString
                    ' Paddy invoice numbers become "I" plus the Id padded to five digits: Id 42
                    ' gives "I00042", and a longer Id such as 123456 gives "I123456". Dues rows
                    ' that still hold the bare Id as InvNo get the same new number. An empty Id
                    ' makes CDec throw and ends the step in the Catch.
                    Var2 = "I" & Format(CDec(Var1), "00000")
                    ' Id goes into the WHERE unquoted, so it must be numeric; CDec on the line
                    ' above has already required that.
                    getSQLResult("Update tblPurchasePaddy set InvNo='" & Var2 & "' where Id=" & Var1 & "", False)
                    ' Dues rows are matched on the bare Id as text: Id 42 changes dues with InvNo
                    ' '42' to 'I00042'.
                    getSQLResult("Update tblDuesMaster set InvNo='" & Var2 & "' where InvNo='" & Var1 & "'", False)
                Next
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "17.041" Then
            Try
                ' This repeats the 17.040 renumbering. Rows already renamed get the same value
                ' again, and dues rows match only while they still hold the bare Id.
                Version = "17.041"
                ' Status starts as 'Unpaid' on every paddy purchase.
                getSQLResult("Alter table tblPurchasePaddy Add Status Varchar(20) ", False)
                getSQLResult("Update tblPurchasePaddy set Status='Unpaid' ", False)
                mytable = getSQLResult("Select Id from tblPurchasePaddy", False)
                For i = 0 To mytable.Rows.Count - 1
                    Var1 = mytable.Rows(i).Item(0).ToString
                    Var2 = "I" & Format(CDec(Var1), "00000")
                    getSQLResult("Update tblPurchasePaddy set InvNo='" & Var2 & "' where Id=" & Var1 & "", False)
                    getSQLResult("Update tblDuesMaster set InvNo='" & Var2 & "' where InvNo='" & Var1 & "'", False)
                Next
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        ' This and the other empty steps only record the version number.
        If Val(Version) < "17.042" Then
            Try
                Version = "17.042"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.001" Then
            Try
                ' As at 17.040, Version is set before the write. If the write throws, the Catch
                ' exits, so the value that is ahead of the store is never compared again in this
                ' call.
                Version = "18.001"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If


        If Val(Version) < "18.002" Then
            Try
                Version = "18.002"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.003" Then
            Try
                Version = "18.003"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.004" Then
            Try
                Version = "18.004"
                ' Version is set first here too, and both inserts below must succeed before Ver is
                ' written.
                mytable = getSQLResult("Select max(Id) from tblPrintingMaster ", False)
                ' Each new Id is max(Id) + 1. An empty table gives Val("") = 0, so the first Id is
                ' 1. max is read again before the second insert, so the two rows get consecutive
                ' Ids.
                Var1 = Val(mytable.Rows(0).Item(0).ToString) + 1
                ' "& False &" writes the bare word False into the SQL, so DuplicateCopies and
                ' DosBasedPrinting receive an unquoted boolean literal.
                strQuery = "insert into tblPrintingMaster(Id,Pages,Sections,FormatNo,FormatNo2,FormatNo3,Description,DuplicateCopies,DosBasedPrinting,H1,H2,H3,H4,H5,F1,F2,F3,F4,F5) values( " & Var1 & ",'Credit Note','','1','','',''," & False & "," & False & ",'','','','','','','','','','')"
                ' The header and footer fields H1 to H5 and F1 to F5 all start as '' on the new
                ' rows.
                getSQLResult(strQuery, False)
                mytable = getSQLResult("Select max(Id) from tblPrintingMaster ", False)
                Var1 = Val(mytable.Rows(0).Item(0).ToString) + 1
                strQuery = "insert into tblPrintingMaster(Id,Pages,Sections,FormatNo,FormatNo2,FormatNo3,Description,DuplicateCopies,DosBasedPrinting,H1,H2,H3,H4,H5,F1,F2,F3,F4,F5) values( " & Var1 & ",'Debit Note','','1','','',''," & False & "," & False & ",'','','','','','','','','','')"
                getSQLResult(strQuery, False)

                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.005" Then
            Try
                Version = "18.005"
                getSQLResult("Alter table tblCashBook Add Interest Money", False)
                ' Interest is a Money column set to zero on every cash-book row.
                getSQLResult("Update tblCashBook set Interest='0.00' ", False)
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.006" Then
            Try
                Version = "18.006"
                getSQLResult("Alter table tblCompany Add CloseYearAttempt Varchar(2)", False)
                ' CloseYearAttempt starts as '3' on every company row, stored as two-character
                ' text.
                getSQLResult("Update tblCompany set CloseYearAttempt='3' ", False)
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.007" Then
            Try
                Version = "18.007"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.008" Then
            Try
                Version = "18.008"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.009" Then
            Try
                Version = "18.009"
                ' Opening debit and credit are set to zero for income and expense accounts and
                ' groups, and for the stock, purchase and sales groups named here. All other
                ' accounts keep their opening balances.
                getSQLResult("Update tblAccountMaster set ODr='0',OCr='0' where Groupp='Direct Expenses' or Groupp='Direct Income' or Groupp='Indirect Expenses' or Groupp='Indirect Income' ", False)
                ' The filter matches four groups by Name and the income and expense parents by
                ' Groupp. Both the named groups and every group under those parents are set to
                ' zero.
                getSQLResult("Update tblGroupMaster set ODr='0', OCr='0' where Name='Opening Stock' or Name='Closing Stock' or Name='Purchase Accounts' or Name='Sales Accounts' or Groupp='Direct Expenses' or Groupp='Direct Income' or Groupp='Indirect Expenses' or Groupp='Indirect Income'", False)
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.010" Then
            Try
                Version = "18.010"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.011" Then
            Try
                Version = "18.011"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.012" Then
            Try
                ' Var1 is a running counter kept as text and converted with Val on each pass: "0"
                ' becomes 1 on the first row.
                Var1 = "0"
                ' Every column is read so that fields can be taken by name below. The six used are
                ' AccountNo, AccountName, InvNo, Dated, Debit and Credit.
                mytable = getSQLResult("Select * from tblDuesMaster", False)
                For i = 0 To mytable.Rows.Count - 1
                    Var1 = Val(Var1) + 1
                    ' DuesId follows the order rows are read: the first row gets "D0000001" and
                    ' the tenth gets "D0000010".
                    Var2 = "D" & Format(CInt(Val(Var1)), "0000000")

                    Var3 = mytable.Rows(i).Item("AccountNo").ToString
                    Var4 = mytable.Rows(i).Item("AccountName").ToString
                    Var5 = mytable.Rows(i).Item("InvNo").ToString
                    ' Dated is reformatted to dd-MMM-yy to fit the #...# literal. A blank Dated
                    ' makes CDate throw and ends the step in the Catch.
                    Var6 = Format(CDate(mytable.Rows(i).Item("Dated").ToString), "dd-MMM-yy")
                    ' Debit and Credit go into the SQL unquoted after Val, so a blank amount is
                    ' matched as 0.
                    Var7 = Val(mytable.Rows(i).Item("Debit").ToString)
                    Var8 = Val(mytable.Rows(i).Item("Credit").ToString)
                    ' Rows are matched on six fields, not on a key. Rows identical in all six all
                    ' take the DuesId of the last of them, so such duplicates share one DuesId.
                    getSQLResult("Update tblDuesMaster set DuesId='" & Var2 & "' where AccountNo='" & Replace(Var3, "'", "''") & "' and AccountName='" & Replace(Var4, "'", "''") & "' and InvNo='" & Replace(Var5, "'", "''") & "' and Dated=#" & Var6 & "# and Debit=" & Var7 & " and Credit=" & Var8 & " ", False)

                Next
                Version = "18.012"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.013" Then
            Try
                ' Only rows dated before the literal date get FYear '1718'; later rows are not
                ' touched.
                mytable = getSQLResult("Update tblDuesMaster set FYear='1718' where Dated<#01-Apr-18#", False)
                Version = "18.013"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.014" Then
            Try
                ' DownloadCode is set to fixed text with no WHERE clause. 18.015 writes the same
                ' value again.
                mytable = getSQLResult("Update tblControl set DownloadCode='BusinessNetERP' ", False)
                Version = "18.014"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.015" Then
            Try
                mytable = getSQLResult("Update tblControl set DownloadCode='BusinessNetERP' ", False)
                Version = "18.015"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.016" Then
            Try
                ' 'Purity' takes SL 83, and 'Schedule Drug' takes SL 84 in the next step,
                ' continuing the fixed numbering.
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(83,'Purity','General','Close')", False)
                Version = "18.016"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.017" Then
            Try
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(84,'Schedule Drug','General','Close')", False)
                Version = "18.017"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.018" Then
            Try
                Version = "18.018"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.019" Then
            Try
                Version = "18.019"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.020" Then
            Try
                Version = "18.020"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.021" Then
            Try
                ' This replaces the URL on every tblSMSMaster row, whatever was set before.
                getSQLResult("Update tblSMSMaster set URL='http://www.smsjust.com/blank/sms/user/urlsmstemp.php?'", False)
                Version = "18.021"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.022" Then
            Try
                ' Deleting first replaces the two rows added at 18.004 (blank Sections, format
                ' '1') with four rows: Invoice and Challan for each note type, all with format
                ' '101'. It also keeps a rerun from leaving duplicates.
                getSQLResult("Delete from tblPrintingMaster where Pages='Credit Note' or Pages='Debit Note'", False)
                ' Ids are read after the delete, so the new rows reuse freed numbers only when
                ' they were the highest. If the deleted rows held Ids 40 and 41 and nothing is
                ' higher, the first new row gets 40.
                mytable = getSQLResult("Select max(Id) from tblPrintingMaster ", False)
                Var1 = Val(mytable.Rows(0).Item(0).ToString) + 1
                strQuery = "insert into tblPrintingMaster(Id,Pages,Sections,FormatNo,FormatNo2,FormatNo3,Description,DuplicateCopies,DosBasedPrinting,H1,H2,H3,H4,H5,F1,F2,F3,F4,F5) values( " & Var1 & ",'Credit Note','Invoice','101','','',''," & False & "," & False & ",'','','','','','','','','','')"
                getSQLResult(strQuery, False)
                mytable = getSQLResult("Select max(Id) from tblPrintingMaster ", False)
                Var1 = Val(mytable.Rows(0).Item(0).ToString) + 1
                strQuery = "insert into tblPrintingMaster(Id,Pages,Sections,FormatNo,FormatNo2,FormatNo3,Description,DuplicateCopies,DosBasedPrinting,H1,H2,H3,H4,H5,F1,F2,F3,F4,F5) values( " & Var1 & ",'Credit Note','Challan','101','','',''," & False & "," & False & ",'','','','','','','','','','')"
                getSQLResult(strQuery, False)
                mytable = getSQLResult("Select max(Id) from tblPrintingMaster ", False)
                Var1 = Val(mytable.Rows(0).Item(0).ToString) + 1
                strQuery = "insert into tblPrintingMaster(Id,Pages,Sections,FormatNo,FormatNo2,FormatNo3,Description,DuplicateCopies,DosBasedPrinting,H1,H2,H3,H4,H5,F1,F2,F3,F4,F5) values( " & Var1 & ",'Debit Note','Invoice','101','','',''," & False & "," & False & ",'','','','','','','','','','')"
                getSQLResult(strQuery, False)
                mytable = getSQLResult("Select max(Id) from tblPrintingMaster ", False)
                Var1 = Val(mytable.Rows(0).Item(0).ToString) + 1
                strQuery = "insert into tblPrintingMaster(Id,Pages,Sections,FormatNo,FormatNo2,FormatNo3,Description,DuplicateCopies,DosBasedPrinting,H1,H2,H3,H4,H5,F1,F2,F3,F4,F5) values( " & Var1 & ",'Debit Note','Challan','101','','',''," & False & "," & False & ",'','','','','','','','','','')"
                getSQLResult(strQuery, False)
                ' Only a blank DetailsFrom changes; notes that already have a value keep it.
                getSQLResult("Update tblDebitNoteMaster set DetailsFrom='Invoice' where DetailsFrom=''", False)
                getSQLResult("Update tblDebitNoteDetails set DetailsFrom='Invoice' where DetailsFrom=''", False)
                getSQLResult("Update tblCreditNoteMaster set DetailsFrom='Invoice' where DetailsFrom=''", False)
                getSQLResult("Update tblCreditNoteDetails set DetailsFrom='Invoice' where DetailsFrom=''", False)
                Version = "18.022"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        ' There is no 18.023 step. A database stored at 18.022 or 18.023 runs this one next,
        ' because each step runs whenever the stored value is below its threshold.
        If Val(Version) < "18.024" Then
            Try
                getSQLResult("Alter table tblPurchaseDetails Add Unit Varchar(25)", False)
                ' Unit is copied from the product master into every listed detail table by
                ' ProductId. Only tblPurchaseDetails gets the column here, so the other tables
                ' must already have a Unit column.
                mytable = getSQLResult("Select ProductId,Unit from tblProductMaster order by ProductId", False)
                For i = 0 To mytable.Rows.Count - 1
                    Var1 = mytable.Rows(i).Item(0).ToString
                    Var2 = mytable.Rows(i).Item(1).ToString
                    ' Each product's Unit overwrites the Unit on every matching detail line, old
                    ' and new. Past bills therefore show the product's current Unit.
                    getSQLResult("update tblSalesDetails set Unit='" & Replace(Var2, "'", "''") & "' where ProductId='" & Replace(Var1, "'", "''") & "'  ", False)
                    getSQLResult("update tblSalesDetails2 set Unit='" & Replace(Var2, "'", "''") & "' where ProductId='" & Replace(Var1, "'", "''") & "'  ", False)
                    getSQLResult("update tblPurchaseDetails set Unit='" & Replace(Var2, "'", "''") & "' where ProductId='" & Replace(Var1, "'", "''") & "'  ", False)
                    getSQLResult("update tblCreditNoteDetails set Unit='" & Replace(Var2, "'", "''") & "' where ProductId='" & Replace(Var1, "'", "''") & "'  ", False)
                    getSQLResult("update tblDebitNoteDetails set Unit='" & Replace(Var2, "'", "''") & "' where ProductId='" & Replace(Var1, "'", "''") & "'  ", False)
                Next
                Version = "18.024"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.025" Then
            Try
                Version = "18.025"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.026" Then
            Try
                ' Each retail sale row holds up to five products in fixed numbered slots. Each
                ' slot has a ProductId, ProductName, BatchId, BatchNo, Qty and ReturnQty.
                getSQLResult("CREATE TABLE tblRetailSale(EntryNo varchar(255), Dated Date,AccountNo varchar(255),AccountName varchar(255),Address varchar(255),SalesMan varchar(255),ProductId1 varchar(255),ProductName1 varchar(255),BatchId1 varchar(255),BatchNo1 varchar(255),Qty1 varchar(255),ReturnQty1 varchar(255),ProductId2 varchar(255),ProductName2 varchar(255),BatchId2 varchar(255),BatchNo2 varchar(255),Qty2 varchar(255),ReturnQty2 varchar(255),ProductId3 varchar(255),ProductName3 varchar(255),BatchId3 varchar(255),BatchNo3 varchar(255),Qty3 varchar(255),ReturnQty3 varchar(255),ProductId4 varchar(255),ProductName4 varchar(255),BatchId4 varchar(255),BatchNo4 varchar(255),Qty4 varchar(255),ReturnQty4 varchar(255),ProductId5 varchar(255),ProductName5 varchar(255),BatchId5 varchar(255),BatchNo5 varchar(255),Qty5 varchar(255),ReturnQty5 varchar(255),Payment Money,Remarks Varchar(255),Transfer Varchar(10))", False)
                Version = "18.026"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.027" Then
            Try
                getSQLResult("Alter table tblRetailSale Add SMS Varchar(25)", False)
                ' SMS starts as 'Y' on every existing retail sale.
                getSQLResult("Update tblRetailSale set SMS='Y'", False)
                Version = "18.027"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.028" Then
            Try
                Version = "18.028"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.029" Then
            Try
                Version = "18.029"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.030" Then
            Try
                Version = "18.030"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.031" Then
            Try
                Version = "18.031"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If
        If Val(Version) < "18.032" Then
            Try
                ' DealerType on purchase details is added with no starting value.
                getSQLResult("Alter Table tblPurchaseDetails Add DealerType Varchar(50)", False)
                Version = "18.032"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.033" Then
            Try
                Version = "18.033"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.034" Then
            Try
                getSQLResult("Alter Table tblControl Add PenDriveBackup Varchar(50) ", False)
                ' PenDriveBackup starts as '' rather than NULL on the settings row.
                getSQLResult("Update tblControl set PenDriveBackup='' ", False)
                Version = "18.034"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.035" Then
            Try
                Version = "18.035"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.036" Then
            Try
                Version = "18.036"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If
        If Val(Version) < "18.037" Then
            Try
                Version = "18.037"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If
        If Val(Version) < "18.038" Then
            Try
                Version = "18.038"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.039" Then
            Try
                getSQLResult("ALTER TABLE tblCashBook ADD GSTOn Money ", False)
                ' GSTOn is set to zero on every cash-book row.
                getSQLResult("Update tblCashBook set GSTOn='0.00'", False)
                Version = "18.039"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.040" Then
            Try
                Version = "18.040"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.041" Then
            Try
                Version = "18.041"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.042" Then
            Try
                Version = "18.042"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.043" Then
            Try
                Version = "18.043"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If
        If Val(Version) < "18.044" Then
            Try
                Version = "18.044"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.045" Then
            Try
                Version = "18.045"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.046" Then
            Try
                Version = "18.046"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.047" Then
            Try
                Version = "18.047"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.048" Then
            Try
                Version = "18.048"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.049" Then
            Try
                Version = "18.049"
                ' 'MRP' is the first group under 'Billing On'. Its SL, 85, is the highest SL
                ' seeded in this method.
                getSQLResult("insert into tblGroupMaster(SL,Name,Groupp,Status) values(85,'MRP','Billing On','Close')", False)
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)

            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.050" Then
            Try
                Version = "18.050"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.051" Then
            Try
                Version = "18.051"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.052" Then
            Try
                Version = "18.052"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.053" Then
            Try
                Version = "18.053"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.054" Then
            Try
                Version = "18.054"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.055" Then
            Try
                Version = "18.055"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.056" Then
            Try
                Version = "18.056"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.057" Then
            Try
                Version = "18.057"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
                ' UpdateVersionOnServer runs after the local Ver is stored. If it throws, the
                ' local version has already moved on and this step is not repeated.
                UpdateVersionOnServer()
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.058" Then
            Try
                Version = "18.058"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.059" Then
            Try
                getSQLResult("Update tblCompany set FF5='Our Software : Business.Net ERP (www.vendor-two.example) Toll-free 1800-000-0002'", False)
                ' Both updates carry the same text, so the company rows reached through
                ' getSQLResult and through getSQLResultReports end with matching FF5.
                getSQLResultReports("Update tblCompany set FF5='Our Software : Business.Net ERP (www.vendor-two.example) Toll-free 1800-000-0002'", False)
                Version = "18.059"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.060" Then
            Try
                Version = "18.060"
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.061" Then
            Try
                Version = "18.061"
                ' Groupp on stock starts as '' for every batch. The loop then copies each
                ' product's group to its batches, skipping products whose group is blank.
                getSQLResult("ALTER TABLE tblStockMaster ADD Groupp Varchar(50) ", False)
                getSQLResult("Update tblStockMaster set Groupp=''", False)
                mytable = getSQLResult("Select ProductId, Groupp from tblProductMaster order by ProductId", False)
                For i = 0 To mytable.Rows.Count - 1
                    Var1 = mytable.Rows(i).Item(0).ToString
                    Var2 = mytable.Rows(i).Item(1).ToString
                    If Var2 <> "" Then
                        ' Batches are matched by ProductId, so every batch of a product gets the
                        ' same group. Batches with no matching product row keep ''.
                        getSQLResult("Update tblStockMaster set Groupp='" & Replace(Var2, "'", "''") & "' where ProductId='" & Replace(Var1, "'", "''") & "'", False)
                    End If
                Next
                ' Ver is written only after the loop, even though Version was set to 18.061 at the
                ' start of the step.
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        If Val(Version) < "18.062" Then
            Try
                Version = "18.062"
                ' NearExpiryAlert starts as the text 'False' on every settings row.
                getSQLResult("ALTER TABLE tblControl Add NearExpiryAlert Varchar(50) ", False)
                getSQLResult("Update tblControl set NearExpiryAlert='False'", False)
                getSQLResult("Update tblControl set Ver='" & Version & "'", False)
                ' As at 18.057, Ver is stored first, so a throw from UpdateVersionOnServer does
                ' not hold back the local version.
                UpdateVersionOnServer()
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

    End Sub

End Module
End Namespace
