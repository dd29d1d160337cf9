' Brings an existing SQL Server database up to the schema and seed data the program expects, using
' one routine that checks for a marker and applies a change only when the marker is missing. Most
' checks count rows in INFORMATION_SCHEMA.COLUMNS for one table and column. Others look for a
' named Master_Account row, a Menu_Settings report ID or a General_Settings flag. All SQL goes
' through SingleInteger, SingleString and Cmd_Execute, and the steps run top to bottom, so a table
' created in an early block already exists when a later block alters it or points a foreign key at
' it. On a later call, every block whose marker is already present is skipped, and the routine
' always finishes by calling View_Updates.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Partial Module General_Class

    ''' <summary>
    ''' Runs every upgrade step in order on each call. Only the first block and the Canvas date
    ''' parsing sit inside Try, so any exception that SingleInteger or Cmd_Execute lets through ends
    ''' the remaining steps for that call. Each guard is evaluated when it is reached, so a column
    ''' added by an earlier block is already visible to a later check.
    ''' </summary>
    Public Sub Update_Database()
        ' Only this block is wrapped. A failure in any of its statements is swallowed by the empty
        ' Catch, and the method carries on with the next check.
        Try
            ' BATCHID on MASTER_PRODUCT is the marker. If the ALTER succeeds but an UPDATE after
            ' it fails, the next call finds the column and the back-fill below is not attempted
            ' again.
            If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'BATCHID'", False) = 0 Then
                ' The new column starts NULL for every product, which is what the fallback passes
                ' below rely on when they test BatchID IS NULL.
                Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD BATCHID BIGINT NULL")
                ' First pass, for non-group products that have at least one batch date: choose the
                ' highest batch ID among batches dated on the product's latest BatchDate that are
                ' not stopped and have quantity above zero. Example: if batches 7 and 9 share the
                ' latest date and 9 is stopped, BATCHID becomes 7. If no batch on that date
                ' qualifies, the subquery yields NULL and the later passes try again.
                Cmd_Execute("UPDATE MASTER_PRODUCT SET BATCHID=(SELECT MAX(ID) FROM Master_BatchList WHERE Master_Product.ID=PRODUCT AND ISNULL(STOPSALES,0)=0 AND QUANTITY>0 AND (SELECT MAX(BATCHDATE) FROM Master_BatchList WHERE MASTER_PRODUCT.ID =PRODUCT)=BatchDate  ) WHERE (SELECT MAX(BATCHDATE) FROM Master_BatchList WHERE MASTER_PRODUCT.ID =PRODUCT)IS NOT NULL AND ISGROUP=0")
                ' Second pass fills only rows still NULL and drops the date condition: it takes
                ' the highest ID among batches that are not stopped and have stock, whatever their
                ' date. This WHERE has no ISGROUP test, so group products are considered from here
                ' on.
                Cmd_Execute("UPDATE MASTER_PRODUCT SET BATCHID=(SELECT MAX(ID) FROM Master_BatchList WHERE Master_Product.ID=PRODUCT AND ISNULL(STOPSALES,0)=0 AND QUANTITY>0 ) WHERE BatchID IS NULL")
                ' Third pass relaxes further by ignoring STOPSALES, so a stopped batch that still
                ' has quantity can be chosen for products still unset.
                Cmd_Execute("UPDATE MASTER_PRODUCT SET BATCHID=(SELECT MAX(ID) FROM Master_BatchList WHERE Master_Product.ID=PRODUCT AND  QUANTITY>0 ) WHERE BatchID IS NULL")
                ' Final fallback takes the highest batch ID of any kind. Products with no batch
                ' rows at all keep NULL, because MAX over no rows is NULL.
                Cmd_Execute("UPDATE MASTER_PRODUCT SET BATCHID=(SELECT MAX(ID) FROM Master_BatchList WHERE Master_Product.ID=PRODUCT  ) WHERE BatchID IS NULL")
                Cmd_Execute("UPDATE MASTER_PRODUCT SET BATCHID=(SELECT MAX(ID) FROM Master_BatchList WHERE Master_Product.ID=PRODUCT  ) WHERE BatchID IS NULL")
            End If
        Catch ex As Exception
        End Try

        ' Adds nine payroll-style columns to Master_Account in a single ALTER, with MonSalary as
        ' the marker. Because it is one statement, either all nine appear or none do.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_ACCOUNT' AND COLUMN_NAME = 'MonSalary'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Account Add MonSalary NVarchar(50) Null,BasicPay Decimal(15,2) Null,TWDays Decimal(15,2) Null,Duties Decimal(15,2) Null,OldBalance Decimal(15,2) Null,Salary Decimal(15,2) Null,Paid Decimal(15,2) Null,NetBalance Decimal(15,2) Null,ToPay Decimal(15,2) Null")
        End If
        ' The marker is Cessamount on Sales_BODY. The block adds an integer Cess column to
        ' Master_Batchlist and Master_Product, and Cess plus Cessamount to eight body tables
        ' covering sales, order, performa, return, purchase, purchase return, hold and edit.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_BODY' AND COLUMN_NAME = 'Cessamount'", False) = 0 Then
            ' Sales_BODY is altered first. Once this statement succeeds, the marker exists, so the
            ' remaining ALTERs in this block are not retried on later calls even if one of them
            ' fails now.
            Cmd_Execute("ALTER TABLE SALES_BODY ADD Cess Int NULL,Cessamount Decimal(15,2)")
            Cmd_Execute("ALTER TABLE Master_Batchlist ADD Cess Int NULL")
            Cmd_Execute("ALTER TABLE Master_Product ADD Cess Int NULL")
            Cmd_Execute("ALTER TABLE SALESORDER_BODY ADD Cess Int NULL,Cessamount Decimal(15,2)")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_BODY ADD Cess Int NULL,Cessamount Decimal(15,2)")
            Cmd_Execute("ALTER TABLE SALESRETURN_BODY ADD Cess Int NULL,Cessamount Decimal(15,2)")
            Cmd_Execute("ALTER TABLE PURCHASE_BODY ADD Cess Int NULL,Cessamount Decimal(15,2)")
            Cmd_Execute("ALTER TABLE PURCHASERETURN_BODY ADD Cess Int NULL,Cessamount Decimal(15,2)")
            Cmd_Execute("ALTER TABLE HOLD_BODY ADD Cess Int NULL,Cessamount Decimal(15,2)")
            Cmd_Execute("ALTER TABLE EDIT_BODY ADD Cess Int NULL,Cessamount Decimal(15,2)")
        End If
        ' GoldGain on Cash_Body gates the whole chit schema. The three chit tables and their
        ' foreign keys are created only on the call that finds this column missing.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Cash_Body' AND COLUMN_NAME = 'GoldGain'", False) = 0 Then
            ' The three chit ID columns added to Cash_Body are plain BigInt values with no foreign
            ' key, unlike the references on the chit tables created below.
            Cmd_Execute("Alter Table Cash_Body Add GoldGain Decimal(15,3) Null,ChitReceiptID BigInt Null,ChitGroupID BigInt Null,ChitMemberID BigInt Null")

            ' Chitgroup is created before Chitmembers and Chitreceipt because both later reference
            ' its ID through foreign keys. Moving this statement below them would make those
            ' constraint additions fail.
            Cmd_Execute("CREATE TABLE [dbo].[Chitgroup](" &
                                  "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                                  "	[Name] [nvarchar](50) NOT NULL," &
                                  "	[Type] [nvarchar](50) NOT NULL," &
                                  "	[Due] [bigint] NULL," &
                                  "	[Months] [bigint] NULL," &
                                  "	[Amount] [bigint] NULL," &
                                  "	[Status] [int] NULL," &
                                  "	[Date] [date] NULL," &
                                  "	[Time] [nvarchar](10) NULL," &
                                  "	[NASNo] [bigint] NULL," &
                                  "	[NAID] [bigint] NULL," &
                                  "	[Days] [bigint] NULL," &
                                  "	[Rate] [bigint] NULL," &
                                  "	[Total] [bigint] NULL," &
                                  " CONSTRAINT [PK_Chitgroup] PRIMARY KEY CLUSTERED" &
                                  "(" &
                                  "	[ID] ASC" &
                                  ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
                                  ") ON [PRIMARY] " &
                                  "")
            ' Chitmembers links a group row to a Master_Account row. ChitGroup and AccountID are
            ' nullable, and SQL Server checks a foreign key only on rows where the column is set.
            Cmd_Execute("CREATE TABLE [dbo].[Chitmembers](" &
                        "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                        "	[ChitGroup] [bigint] NULL," &
                        "	[AccountID] [bigint] NULL," &
                        "	[SNo] [bigint] NULL," &
                        "	[Date] [date] NULL," &
                        " CONSTRAINT [PK_Chitmembers] PRIMARY KEY CLUSTERED " &
                        "(" &
                        "	[ID] ASC" &
                        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
                        ") ON [PRIMARY]")

            ' WITH CHECK validates existing rows while adding the constraint. When the table has
            ' just been created, there are no rows yet to validate.
            Cmd_Execute("ALTER TABLE [dbo].[Chitmembers]  WITH CHECK ADD  CONSTRAINT [FK_Chitmembers_Chitgroup] FOREIGN KEY([ChitGroup])" &
                        " REFERENCES [dbo].[Chitgroup] ([ID]) " &
                        "")
            ' CHECK CONSTRAINT leaves the foreign key enabled, so later inserts and updates on
            ' Chitmembers are validated against Chitgroup.
            Cmd_Execute("ALTER TABLE [dbo].[Chitmembers] CHECK CONSTRAINT [FK_Chitmembers_Chitgroup] " &
                        "")


            ' The concatenation places REFERENCES directly after the closing parenthesis with no
            ' space. SQL Server still parses it because the parenthesis ends the preceding token.
            Cmd_Execute("ALTER TABLE [dbo].[Chitmembers]  WITH CHECK ADD  CONSTRAINT [FK_Chitmembers_Customer] FOREIGN KEY([AccountID])" &
                        "REFERENCES [dbo].[Master_Account] ([ID])")
            ' Enables the Master_Account reference, so a member's AccountID must match an existing
            ' account ID whenever it is not NULL.
            Cmd_Execute("ALTER TABLE [dbo].[Chitmembers] CHECK CONSTRAINT [FK_Chitmembers_Customer]")

            ' Chitreceipt holds one row per instalment. Balance is computed as Due minus Paid,
            ' with a missing Paid read as zero: Due 1000 with Paid NULL gives 1000, and Paid 400
            ' gives 600. The value is recomputed on read, so it cannot be written directly.
            Cmd_Execute("CREATE TABLE [dbo].[Chitreceipt](" &
                        "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                        "	[Name] [nvarchar](100) NULL," &
                        "	[SNo] [bigint] NULL," &
                        "	[ChitSNo] [bigint] NULL," &
                        "	[ChitMemberID] [bigint] NULL," &
                        "	[ChitGroup] [bigint] NULL," &
                        "	[ChitValue] [bigint] NULL," &
                        "	[AccountID] [bigint] NULL," &
                        "	[Due] [bigint] NULL," &
                        "	[NetPay] [bigint] NULL," &
                        "	[PaymentDate] [date] NULL," &
                        "	[Date] [date] NULL," &
                        "	[Paid] [bigint] NULL," &
                        "	[Balance]  AS ([Due]-isnull([Paid],(0)))," &
                        "	[GoldGain] [decimal](18, 3) NULL," &
                        " CONSTRAINT [PK_Chitreceipt] PRIMARY KEY CLUSTERED " &
                        "(" &
                        "	[ID] ASC" &
                        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
                        ") ON [PRIMARY]")
            ' Receipts point to their member row through ChitMemberID and, by the next constraint,
            ' to their group, so both parent tables must already exist when these statements run.
            Cmd_Execute("ALTER TABLE [dbo].[Chitreceipt]  WITH CHECK ADD  CONSTRAINT [FK_Chitreceipt_Chitmembers] FOREIGN KEY([ChitMemberID])" &
                        " REFERENCES [dbo].[Chitmembers] ([ID]) " &
                        "")
            Cmd_Execute("ALTER TABLE [dbo].[Chitreceipt] CHECK CONSTRAINT [FK_Chitreceipt_Chitmembers] " &
                        "")
            ' This constraint ties Chitreceipt.ChitGroup to Chitgroup.ID. Its name is only a
            ' label, reused as written in the CHECK CONSTRAINT statement that follows.
            Cmd_Execute("ALTER TABLE [dbo].[Chitreceipt]  WITH CHECK ADD  CONSTRAINT [FK_Chitreceipt_Chitreceipt] FOREIGN KEY([ChitGroup])" &
                        " REFERENCES [dbo].[Chitgroup] ([ID])")
            Cmd_Execute("ALTER TABLE [dbo].[Chitreceipt] CHECK CONSTRAINT [FK_Chitreceipt_Chitreceipt] " &
                        "")

        End If

        ' The Canvas column is added first and then filled from the company's end date. The value
        ' is computed only on the call that creates the column, so a failure in the Try below
        ' leaves it NULL permanently.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Company' AND COLUMN_NAME = 'Canvas'", False) = 0 Then
            ' The ALTER sits outside the Try, so the column exists even when the date parsing that
            ' follows fails.
            Cmd_Execute("Alter Table Master_Company Add Canvas NVarchar(100) Null")
            Dim Date1 As String
            Dim DateSplit() As String

            ' The Try covers both reading and parsing the date, so any failure leaves Canvas NULL
            ' without stopping the rest of the upgrade.
            Try
                ' Style 103 in CONVERT formats the date as dd/mm/yyyy. After splitting on '/',
                ' index 0 holds the day, 1 the month and 2 the year. Only the Master_Company row
                ' with id 1 is read.
                Date1 = SingleString("Select Convert(NVarchar(20),Enddate,103) from master_Company where id=1")
                ' If the text comes back with fewer than three parts, indexing DateSplit(1) or
                ' DateSplit(2) below throws, and the empty Catch ends this step.
                DateSplit = Date1.Split("/"c)

                ' Val turns each part into a number, giving 0 for non-numeric text, before CInt
                ' narrows it. The result of Set_Date_Canvas is spliced into an UPDATE with no
                ' WHERE clause, so every Master_Company row receives the value derived from row 1.
                Cmd_Execute("Update Master_Company Set Canvas='" & Set_Date_Canvas(Get_Date_Canvas(CInt(Val(DateSplit(0))), CInt(Val(DateSplit(1))), CInt(Val(DateSplit(2))))) & "'")
            Catch ex As Exception
            End Try
        End If
        ' Each single-column block from here has its own marker, so these additions apply
        ' independently of one another and of the blocks around them.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'SPLInclRate'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD SPLInclRate Decimal(15,2) Null")
        End If
        ' WSQty is stored with two decimals, like SPLInclRate above.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'WSQty'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD WSQty Decimal(15,2) Null")
        End If
        ' ONLINECOMPANYID is added empty; nothing in this method fills it.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_COMPANY' AND COLUMN_NAME = 'ONLINECOMPANYID'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_COMPANY ADD ONLINECOMPANYID BIGINT Null")

        End If
        ' ODate is added empty. Unlike BDate below, it gets no back-fill here.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Product' AND COLUMN_NAME = 'ODate'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Master_Product ADD ODate Date Null")
        End If
        ' BDate is filled right after creation with each product's latest batch date. A product
        ' with no batch rows gets NULL, because MAX over no rows is NULL.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Product' AND COLUMN_NAME = 'BDate'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Master_Product ADD BDate Date Null")
            ' This UPDATE has no WHERE clause, so it recalculates every product. It runs only
            ' once, on the call that adds BDate.
            Cmd_Execute("Update Master_Product Set BDate=(Select Max(BatchDate) From Master_BatchList Where Master_Product.ID=Product )")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'SPLInclRate'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD SPLInclRate Decimal(15,2) Null")
        End If


        ' Seeds a CREDITNOTE account when no Master_Account row has that name. The guard is the
        ' row itself, so whenever the insert does not leave such a row, the next call tries again.
        ' The column list names Duedays, Jobtime1 to Jobtime4, Bata and POINTSVALUE, which blocks
        ' further down add, so the insert can succeed only once those columns exist.
        If SingleInteger("select Count(*) from master_account where name = 'CREDITNOTE'", False) = 0 Then
            ' Values map to the column list by position, so adding or removing a column here needs
            ' the matching change in the VALUES list. The same layout is repeated in the three
            ' seed inserts below.
            Cmd_Execute("INSERT [dbo].[Master_Account] ( [Root], [Parent], [Child], [Name], [ISGroup], [ShortName], [FullName], [Description], [AccountType], [PartyType], [Street], [Address1], [Address2], [City], [District], [State], [Country], [PIN], [DrugLicenceNO], [RegisterNo], [TIN], [CST], [Prefix], [FatherName], [MotherName], [DateofBirth], [Gender], [Caste], [Religion], [Business], [AnnualIncome], [Physical1], [Physical2], [MaritalStatus], [SpouceName], [Childrens], [Phone1], [Phone2], [Mobile1], [Mobile2], [EmailID1], [EmailID2], [Website], [Interest], [Commission], [BankName], [BankAccountName], [BankAccountNo], [BankAccountType], [BankBranchName], [BankNominalName], [BankPlace], [BankCFSCode], [BankDateofOpen], [BankATMNo], [BankNetbank], [BankWebsite], [BankRemarks], [DateOfJoin], [BookAmount], [Reference], [JoinFees], [DebitLimit], [CreditLimit], [AdmissionNo], [Profession], [EmployeeID], [Usertype], [Password], [Permission], [Image], [ImageName], [ResumeName], [ResumeIMG], [Proof1Name], [Proof1IMG], [Proof2Name], [Proof2IMG], [TaxRate], [TaxAmount], [OpeningstockCredit], [OpeningstockDebit], [SalesCredit], [SalesDebit], [SalesReturnCredit], [SalesReturnDebit], [SalesorderCredit], [SalesorderDebit], [SalesperformaCredit], [SalesperformaDebit], [DeliverynoteCredit], [DeliverynoteDebit], [PurchaseCredit], [PurchaseDebit], [PurchaseReturnCredit], [PurchaseReturnDebit], [PurchaseorderCredit], [PurchaseorderDebit], [PurchaseperformaCredit], [PurchaseperformaDebit], [MaterialreceiptCredit], [MaterialreceiptDebit], [IndentEntryCredit], [IndentEntryDebit], [ExcessCredit], [ExcessDebit], [ShortagesCredit], [ShortagesDebit], [DamagedCredit], [DamagedDebit], [PhysicalstockCredit], [PhysicalstockDebit], [ExpiredstockCredit], [ExpiredstockDebit], [ProductionCredit], [ProductionDebit], [InternalConsumptionCredit], [InternalConsumptionDebit], [InternalTransferCredit], [InternalTransferDebit], [CashReceiptCredit], [CashReceiptDebit], [CashPaymentCredit], [CashPaymentDebit], [BankReceiptCredit], [BankReceiptDebit], [BankPaymentCredit], [BankPaymentDebit], [PDCReceiptCredit], [PDCReceiptDebit], [PDCPaymentCredit], [PDCPaymentDebit], [OpeningBalanceCredit], [OpeningBalanceDebit], [JournalEntryCredit], [JournalEntryDebit], [CreditNote], [DebitNote], [BillCredit], [BillDebit], [PointsCredit], [PointsDebit], [Salesman], [Branch], [Division], [Location], [Project], [Company], [Systemname], [Username], [Subgroup], [Maingroup], [DEFAULTPREFIX], [STATUS], [PRICETYPE], [DISCOUNTRATE], [Discount], [PriceList], [OPENINGPOINTS], [Duedays], [POINTSVALUE], [BasicSalary], [Dateofreleave], [PointsID], [Jobtime1], [Jobtime2], [Jobtime3], [Jobtime4], [Bata]) VALUES ( N'CREDITNOTE', N'CREDITNOTE', N'CREDITNOTE', N'CREDITNOTE', 0, N'', N'CREDITNOTE', N'', 412, N'CREDITNOTE', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'1900-01-01', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', NULL, NULL, N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'          ', N'', N'', N'', N'', N'', N'', NULL, NULL, NULL, NULL, N'', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, CAST(0.000 AS Decimal(18, 3)), NULL, CAST(0.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, CAST(4933.000 AS Decimal(18, 3)), NULL, NULL, NULL, CAST(2800.000 AS Decimal(18, 3)), CAST(0.000 AS Decimal(18, 3)), NULL, CAST(0.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, N'0.0000', NULL, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL)")
        End If

        ' Seeds DEBITNOTE with the same column layout. Only the name fields, the AccountType value
        ' and the positions holding non-zero figures differ from the CREDITNOTE row.
        If SingleInteger("select Count(*) from master_account where name = 'DEBITNOTE'", False) = 0 Then
            Cmd_Execute("INSERT [dbo].[Master_Account] ( [Root], [Parent], [Child], [Name], [ISGroup], [ShortName], [FullName], [Description], [AccountType], [PartyType], [Street], [Address1], [Address2], [City], [District], [State], [Country], [PIN], [DrugLicenceNO], [RegisterNo], [TIN], [CST], [Prefix], [FatherName], [MotherName], [DateofBirth], [Gender], [Caste], [Religion], [Business], [AnnualIncome], [Physical1], [Physical2], [MaritalStatus], [SpouceName], [Childrens], [Phone1], [Phone2], [Mobile1], [Mobile2], [EmailID1], [EmailID2], [Website], [Interest], [Commission], [BankName], [BankAccountName], [BankAccountNo], [BankAccountType], [BankBranchName], [BankNominalName], [BankPlace], [BankCFSCode], [BankDateofOpen], [BankATMNo], [BankNetbank], [BankWebsite], [BankRemarks], [DateOfJoin], [BookAmount], [Reference], [JoinFees], [DebitLimit], [CreditLimit], [AdmissionNo], [Profession], [EmployeeID], [Usertype], [Password], [Permission], [Image], [ImageName], [ResumeName], [ResumeIMG], [Proof1Name], [Proof1IMG], [Proof2Name], [Proof2IMG], [TaxRate], [TaxAmount], [OpeningstockCredit], [OpeningstockDebit], [SalesCredit], [SalesDebit], [SalesReturnCredit], [SalesReturnDebit], [SalesorderCredit], [SalesorderDebit], [SalesperformaCredit], [SalesperformaDebit], [DeliverynoteCredit], [DeliverynoteDebit], [PurchaseCredit], [PurchaseDebit], [PurchaseReturnCredit], [PurchaseReturnDebit], [PurchaseorderCredit], [PurchaseorderDebit], [PurchaseperformaCredit], [PurchaseperformaDebit], [MaterialreceiptCredit], [MaterialreceiptDebit], [IndentEntryCredit], [IndentEntryDebit], [ExcessCredit], [ExcessDebit], [ShortagesCredit], [ShortagesDebit], [DamagedCredit], [DamagedDebit], [PhysicalstockCredit], [PhysicalstockDebit], [ExpiredstockCredit], [ExpiredstockDebit], [ProductionCredit], [ProductionDebit], [InternalConsumptionCredit], [InternalConsumptionDebit], [InternalTransferCredit], [InternalTransferDebit], [CashReceiptCredit], [CashReceiptDebit], [CashPaymentCredit], [CashPaymentDebit], [BankReceiptCredit], [BankReceiptDebit], [BankPaymentCredit], [BankPaymentDebit], [PDCReceiptCredit], [PDCReceiptDebit], [PDCPaymentCredit], [PDCPaymentDebit], [OpeningBalanceCredit], [OpeningBalanceDebit], [JournalEntryCredit], [JournalEntryDebit], [CreditNote], [DebitNote], [BillCredit], [BillDebit], [PointsCredit], [PointsDebit], [Salesman], [Branch], [Division], [Location], [Project], [Company], [Systemname], [Username], [Subgroup], [Maingroup], [DEFAULTPREFIX], [STATUS], [PRICETYPE], [DISCOUNTRATE], [Discount], [PriceList], [OPENINGPOINTS], [Duedays], [POINTSVALUE], [BasicSalary], [Dateofreleave], [PointsID], [Jobtime1], [Jobtime2], [Jobtime3], [Jobtime4], [Bata]) VALUES ( N'DEBITNOTE', N'DEBITNOTE', N'DEBITNOTE', N'DEBITNOTE', 0, N'', N'DEBITNOTE', N'', 411, N'DEBITNOTE', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'1900-01-01', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', NULL, NULL, N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'          ', N'', N'', N'', N'', N'', N'', NULL, NULL, NULL, NULL, N'', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, CAST(0.000 AS Decimal(18, 3)), NULL, CAST(0.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, CAST(-2205981.000 AS Decimal(18, 3)), CAST(-2232400.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, CAST(0.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, N'0.0000', NULL, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL)")
        End If

        ' CREDITCARD is seeded as a non-group account with PartyType CUSTOMER and carries the same
        ' numeric figures as the DEBITNOTE row.
        If SingleInteger("select Count(*) from master_account where name = 'CREDITCARD'", False) = 0 Then
            Cmd_Execute("INSERT [dbo].[Master_Account] ( [Root], [Parent], [Child], [Name], [ISGroup], [ShortName], [FullName], [Description], [AccountType], [PartyType], [Street], [Address1], [Address2], [City], [District], [State], [Country], [PIN], [DrugLicenceNO], [RegisterNo], [TIN], [CST], [Prefix], [FatherName], [MotherName], [DateofBirth], [Gender], [Caste], [Religion], [Business], [AnnualIncome], [Physical1], [Physical2], [MaritalStatus], [SpouceName], [Childrens], [Phone1], [Phone2], [Mobile1], [Mobile2], [EmailID1], [EmailID2], [Website], [Interest], [Commission], [BankName], [BankAccountName], [BankAccountNo], [BankAccountType], [BankBranchName], [BankNominalName], [BankPlace], [BankCFSCode], [BankDateofOpen], [BankATMNo], [BankNetbank], [BankWebsite], [BankRemarks], [DateOfJoin], [BookAmount], [Reference], [JoinFees], [DebitLimit], [CreditLimit], [AdmissionNo], [Profession], [EmployeeID], [Usertype], [Password], [Permission], [Image], [ImageName], [ResumeName], [ResumeIMG], [Proof1Name], [Proof1IMG], [Proof2Name], [Proof2IMG], [TaxRate], [TaxAmount], [OpeningstockCredit], [OpeningstockDebit], [SalesCredit], [SalesDebit], [SalesReturnCredit], [SalesReturnDebit], [SalesorderCredit], [SalesorderDebit], [SalesperformaCredit], [SalesperformaDebit], [DeliverynoteCredit], [DeliverynoteDebit], [PurchaseCredit], [PurchaseDebit], [PurchaseReturnCredit], [PurchaseReturnDebit], [PurchaseorderCredit], [PurchaseorderDebit], [PurchaseperformaCredit], [PurchaseperformaDebit], [MaterialreceiptCredit], [MaterialreceiptDebit], [IndentEntryCredit], [IndentEntryDebit], [ExcessCredit], [ExcessDebit], [ShortagesCredit], [ShortagesDebit], [DamagedCredit], [DamagedDebit], [PhysicalstockCredit], [PhysicalstockDebit], [ExpiredstockCredit], [ExpiredstockDebit], [ProductionCredit], [ProductionDebit], [InternalConsumptionCredit], [InternalConsumptionDebit], [InternalTransferCredit], [InternalTransferDebit], [CashReceiptCredit], [CashReceiptDebit], [CashPaymentCredit], [CashPaymentDebit], [BankReceiptCredit], [BankReceiptDebit], [BankPaymentCredit], [BankPaymentDebit], [PDCReceiptCredit], [PDCReceiptDebit], [PDCPaymentCredit], [PDCPaymentDebit], [OpeningBalanceCredit], [OpeningBalanceDebit], [JournalEntryCredit], [JournalEntryDebit], [CreditNote], [DebitNote], [BillCredit], [BillDebit], [PointsCredit], [PointsDebit], [Salesman], [Branch], [Division], [Location], [Project], [Company], [Systemname], [Username], [Subgroup], [Maingroup], [DEFAULTPREFIX], [STATUS], [PRICETYPE], [DISCOUNTRATE], [Discount], [PriceList], [OPENINGPOINTS], [Duedays], [POINTSVALUE], [BasicSalary], [Dateofreleave], [PointsID], [Jobtime1], [Jobtime2], [Jobtime3], [Jobtime4], [Bata]) VALUES ( N'CREDITCARD', N'CREDITCARD', N'CREDITCARD', N'CREDITCARD', 0, N'', N'CREDITCARD', N'', 3, N'CUSTOMER', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'1900-01-01', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', NULL, NULL, N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'          ', N'', N'', N'', N'', N'', N'', NULL, NULL, NULL, NULL, N'', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, CAST(0.000 AS Decimal(18, 3)), NULL, CAST(0.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, CAST(-2205981.000 AS Decimal(18, 3)), CAST(-2232400.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, CAST(0.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, N'0.0000', NULL, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL)")
        End If

        ' VOUCHER repeats the CREDITCARD row apart from its name, and its own name is again the
        ' guard.
        If SingleInteger("select Count(*) from master_account where name = 'VOUCHER'", False) = 0 Then
            Cmd_Execute("INSERT [dbo].[Master_Account] ( [Root], [Parent], [Child], [Name], [ISGroup], [ShortName], [FullName], [Description], [AccountType], [PartyType], [Street], [Address1], [Address2], [City], [District], [State], [Country], [PIN], [DrugLicenceNO], [RegisterNo], [TIN], [CST], [Prefix], [FatherName], [MotherName], [DateofBirth], [Gender], [Caste], [Religion], [Business], [AnnualIncome], [Physical1], [Physical2], [MaritalStatus], [SpouceName], [Childrens], [Phone1], [Phone2], [Mobile1], [Mobile2], [EmailID1], [EmailID2], [Website], [Interest], [Commission], [BankName], [BankAccountName], [BankAccountNo], [BankAccountType], [BankBranchName], [BankNominalName], [BankPlace], [BankCFSCode], [BankDateofOpen], [BankATMNo], [BankNetbank], [BankWebsite], [BankRemarks], [DateOfJoin], [BookAmount], [Reference], [JoinFees], [DebitLimit], [CreditLimit], [AdmissionNo], [Profession], [EmployeeID], [Usertype], [Password], [Permission], [Image], [ImageName], [ResumeName], [ResumeIMG], [Proof1Name], [Proof1IMG], [Proof2Name], [Proof2IMG], [TaxRate], [TaxAmount], [OpeningstockCredit], [OpeningstockDebit], [SalesCredit], [SalesDebit], [SalesReturnCredit], [SalesReturnDebit], [SalesorderCredit], [SalesorderDebit], [SalesperformaCredit], [SalesperformaDebit], [DeliverynoteCredit], [DeliverynoteDebit], [PurchaseCredit], [PurchaseDebit], [PurchaseReturnCredit], [PurchaseReturnDebit], [PurchaseorderCredit], [PurchaseorderDebit], [PurchaseperformaCredit], [PurchaseperformaDebit], [MaterialreceiptCredit], [MaterialreceiptDebit], [IndentEntryCredit], [IndentEntryDebit], [ExcessCredit], [ExcessDebit], [ShortagesCredit], [ShortagesDebit], [DamagedCredit], [DamagedDebit], [PhysicalstockCredit], [PhysicalstockDebit], [ExpiredstockCredit], [ExpiredstockDebit], [ProductionCredit], [ProductionDebit], [InternalConsumptionCredit], [InternalConsumptionDebit], [InternalTransferCredit], [InternalTransferDebit], [CashReceiptCredit], [CashReceiptDebit], [CashPaymentCredit], [CashPaymentDebit], [BankReceiptCredit], [BankReceiptDebit], [BankPaymentCredit], [BankPaymentDebit], [PDCReceiptCredit], [PDCReceiptDebit], [PDCPaymentCredit], [PDCPaymentDebit], [OpeningBalanceCredit], [OpeningBalanceDebit], [JournalEntryCredit], [JournalEntryDebit], [CreditNote], [DebitNote], [BillCredit], [BillDebit], [PointsCredit], [PointsDebit], [Salesman], [Branch], [Division], [Location], [Project], [Company], [Systemname], [Username], [Subgroup], [Maingroup], [DEFAULTPREFIX], [STATUS], [PRICETYPE], [DISCOUNTRATE], [Discount], [PriceList], [OPENINGPOINTS], [Duedays], [POINTSVALUE], [BasicSalary], [Dateofreleave], [PointsID], [Jobtime1], [Jobtime2], [Jobtime3], [Jobtime4], [Bata]) VALUES ( N'VOUCHER', N'VOUCHER', N'VOUCHER', N'VOUCHER', 0, N'', N'VOUCHER', N'', 3, N'CUSTOMER', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'1900-01-01', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', NULL, NULL, N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'          ', N'', N'', N'', N'', N'', N'', NULL, NULL, NULL, NULL, N'', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, CAST(0.000 AS Decimal(18, 3)), NULL, CAST(0.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, CAST(-2205981.000 AS Decimal(18, 3)), CAST(-2232400.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, CAST(0.000 AS Decimal(18, 3)), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, N'0.0000', NULL, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL)")
        End If
        ' Adds a Voucher amount to six header tables, then a VoucherAccount reference to the same
        ' six. The statements in each string are separated only by spaces and sent as one batch,
        ' which T-SQL accepts.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_HEADER' AND COLUMN_NAME = 'Voucher'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_HEADER ADD Voucher  Decimal(15,2) Null ALTER TABLE SALESRETURN_HEADER ADD Voucher  Decimal(15,2) Null ALTER TABLE SALESPERFORMA_HEADER ADD Voucher Decimal(15,2)  Null ALTER TABLE SALESORDER_HEADER ADD Voucher  Decimal(15,2) Null ALTER TABLE INTERNALCONSUMPTION_HEADER ADD Voucher  Decimal(15,2) Null  ALTER TABLE HOLD_HEADER ADD Voucher Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE SALES_HEADER ADD VoucherAccount BigInt Null ALTER TABLE SALESRETURN_HEADER ADD VoucherAccount BigInt Null ALTER TABLE SALESPERFORMA_HEADER ADD VoucherAccount BigInt Null ALTER TABLE SALESORDER_HEADER ADD VoucherAccount BigInt Null ALTER TABLE INTERNALCONSUMPTION_HEADER ADD VoucherAccount BigInt Null  ALTER TABLE HOLD_HEADER ADD VoucherAccount BigInt Null")
        End If
        ' CessRate on Purchase_Body is the marker for four-decimal cess rate and amount columns on
        ' the purchase-side and opening-stock body tables.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Purchase_Body' AND COLUMN_NAME = 'CessRate'", False) = 0 Then
            Cmd_Execute("Alter Table Purchase_Body Add CessRate Decimal(15,4) Null,CessAmount Decimal(15,4) Null")
            Cmd_Execute("Alter Table PurchaseReturn_Body Add CessRate Decimal(15,4) Null,CessAmount Decimal(15,4) Null")
            Cmd_Execute("Alter Table PurchaseOrder_Body Add CessRate Decimal(15,4) Null,CessAmount Decimal(15,4) Null")
            Cmd_Execute("Alter Table PurchasePerforma_Body Add CessRate Decimal(15,4) Null,CessAmount Decimal(15,4) Null")
            Cmd_Execute("Alter Table Openingstock_Body Add CessRate Decimal(15,4) Null,CessAmount Decimal(15,4) Null")
        End If

        ' BPTax is added to the four sales-side body tables; the hold and edit bodies are not
        ' included in this block.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_Body' AND COLUMN_NAME = 'BPTax'", False) = 0 Then
            Cmd_Execute("Alter Table Sales_Body Add BPTax BigInt Null")
            Cmd_Execute("Alter Table SalesReturn_Body Add BPTax BigInt Null")
            Cmd_Execute("Alter Table SalesOrder_Body Add BPTax BigInt Null")
            Cmd_Execute("Alter Table SalesPerforma_Body Add BPTax BigInt Null")
        End If
        ' Taxable on Sales_Body gates a three-decimal Taxable column on the four sales bodies and
        ' Hold_Body.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_Body' AND COLUMN_NAME = 'Taxable'", False) = 0 Then
            Cmd_Execute("Alter Table Sales_Body Add Taxable Decimal(18,3) Null")
            Cmd_Execute("Alter Table SalesReturn_Body Add Taxable Decimal(18,3) Null")
            Cmd_Execute("Alter Table SalesOrder_Body Add Taxable Decimal(18,3) Null")
            Cmd_Execute("Alter Table SalesPerforma_Body Add Taxable Decimal(18,3) Null")
            Cmd_Execute("Alter Table Hold_Body Add Taxable Decimal(18,3) Null")
        End If
        ' A table's absence is detected the same way as a column's: INFORMATION_SCHEMA.COLUMNS
        ' returns no rows for a table that does not exist, so checking its Name column returns 0.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Group' AND COLUMN_NAME = 'Name'", False) = 0 Then
            ' Value and Status are NOT NULL with no default, so every insert must supply both, as
            ' the seed rows below do. Bank is left NULL.
            Cmd_Execute("Create Table Master_Group(	[ID] [bigint] IDENTITY(1,1) NOT NULL,	[Name] [varchar](50) NOT NULL, 	[Category]  [varchar](50) NOT NULL,Bank Bigint Null,	[Value] [Decimal](15,3) NOT NULL,	[Status] Int NOT NULL)")
            ' Seeds three CARD rows and five UPI rows, all with Value 1 and Status 1. Their IDs
            ' come from the identity column in the order of these inserts.
            Cmd_Execute("Insert Into Master_Group(Name,Category,Value,Status)VALUES('CARD 1','CARD',1,1)")
            Cmd_Execute("Insert Into Master_Group(Name,Category,Value,Status)VALUES('CARD 2','CARD',1,1)")
            Cmd_Execute("Insert Into Master_Group(Name,Category,Value,Status)VALUES('CARD 3','CARD',1,1)")
            Cmd_Execute("Insert Into Master_Group(Name,Category,Value,Status)VALUES('GOOGLE PAY','UPI',1,1)")
            Cmd_Execute("Insert Into Master_Group(Name,Category,Value,Status)VALUES('PAY TM','UPI',1,1)")
            Cmd_Execute("Insert Into Master_Group(Name,Category,Value,Status)VALUES('PHONE PE','UPI',1,1)")
            Cmd_Execute("Insert Into Master_Group(Name,Category,Value,Status)VALUES('AMAZON PAY','UPI',1,1)")
            Cmd_Execute("Insert Into Master_Group(Name,Category,Value,Status)VALUES('WHATSAPP PAY','UPI',1,1)")
        End If

        ' TaxRate on Sales_Body is the marker. Internalconsumption_body gets both Taxable and
        ' TaxRate here, while the sales bodies already received Taxable in an earlier block.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_Body' AND COLUMN_NAME = 'TaxRate'", False) = 0 Then
            Cmd_Execute("Alter Table Internalconsumption_body Add Taxable Decimal(18,3) Null ,TaxRate Decimal(18,3) Null")
            Cmd_Execute("Alter Table Sales_Body Add TaxRate Decimal(18,3) Null")
            Cmd_Execute("Alter Table SalesReturn_Body Add TaxRate Decimal(18,3) Null")
            Cmd_Execute("Alter Table SalesOrder_Body Add TaxRate Decimal(18,3) Null")
            Cmd_Execute("Alter Table SalesPerforma_Body Add TaxRate Decimal(18,3) Null")
            Cmd_Execute("Alter Table Hold_Body Add TaxRate Decimal(18,3) Null")
        End If
        ' Adds Profit, SP_Rate and NSP_Rate to eight body tables: the sales and purchase sides
        ' plus Hold and Edit.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_BODY' AND COLUMN_NAME = 'Profit'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_BODY ADD Profit Decimal(15,4) NULL,SP_Rate Decimal(15,4) NULL,NSP_Rate Decimal(15,4) NULL")
            Cmd_Execute("ALTER TABLE SALESORDER_BODY ADD Profit Decimal(15,4) NULL,SP_Rate Decimal(15,4) NULL,NSP_Rate Decimal(15,4) NULL")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_BODY ADD Profit Decimal(15,4) NULL,SP_Rate Decimal(15,4) NULL,NSP_Rate Decimal(15,4) NULL")
            Cmd_Execute("ALTER TABLE SALESRETURN_BODY ADD Profit Decimal(15,4) NULL,SP_Rate Decimal(15,4) NULL,NSP_Rate Decimal(15,4) NULL")
            Cmd_Execute("ALTER TABLE PURCHASE_BODY ADD Profit Decimal(15,4) NULL,SP_Rate Decimal(15,4) NULL,NSP_Rate Decimal(15,4) NULL")
            Cmd_Execute("ALTER TABLE PURCHASERETURN_BODY ADD Profit Decimal(15,4) NULL,SP_Rate Decimal(15,4) NULL,NSP_Rate Decimal(15,4) NULL")
            Cmd_Execute("ALTER TABLE HOLD_BODY ADD Profit Decimal(15,4) NULL,SP_Rate Decimal(15,4) NULL,NSP_Rate Decimal(15,4) NULL")
            Cmd_Execute("ALTER TABLE EDIT_BODY ADD Profit Decimal(15,4) NULL,SP_Rate Decimal(15,4) NULL,NSP_Rate Decimal(15,4) NULL")
        End If
        ' Term is added to six header tables. The marker is Sales_Header, which is altered second,
        ' so the Internalconsumption_Header change at the top is not retried once Sales_Header has
        ' the column.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_Header' AND COLUMN_NAME = 'Term'", False) = 0 Then
            Cmd_Execute("Alter Table Internalconsumption_Header Add Term  NVarchar(20) Null")
            Cmd_Execute("Alter Table Sales_Header  Add Term  NVarchar(20) Null")
            Cmd_Execute("Alter Table SalesReturn_Header  Add Term  NVarchar(20) Null")
            Cmd_Execute("Alter Table SalesOrder_Header  Add Term  NVarchar(20) Null")
            Cmd_Execute("Alter Table SalesPerforma_Header  Add Term  NVarchar(20) Null")
            Cmd_Execute("Alter Table Hold_Header  Add Term  NVarchar(20) Null")
        End If
        ' A General_Settings row acts as a one-time flag. The UPDATE switches INCLUSIVERATE on and
        ' stamps Value4 with SOFT_SET, so the count becomes non-zero and this block is skipped
        ' afterwards.
        If SingleInteger("Select Count(*) from General_settings where Description='INCLUSIVERATE' AND Value4='SOFT_SET'", False) = 0 Then
            Cmd_Execute("Update General_Settings  Set Value1=1,Value4='SOFT_SET' Where Description='INCLUSIVERATE'")
            ' Marks every product as inclusive-rate. If no INCLUSIVERATE settings row exists, the
            ' UPDATE above changes nothing, the flag never appears, and this product-wide update
            ' repeats on every call.
            Cmd_Execute("Update Master_Product Set Inclrate=1")
        End If
        ' TAXTYPE is added to eight headers covering sales, order, performa, return, purchase,
        ' purchase return, hold and edit documents.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_HEADER' AND COLUMN_NAME = 'TAXTYPE'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_HEADER ADD TAXTYPE NVARCHAR(20) NULL")
            Cmd_Execute("ALTER TABLE SALESORDER_HEADER ADD TAXTYPE NVARCHAR(20)  NULL")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_HEADER ADD TAXTYPE NVARCHAR(20)  NULL")
            Cmd_Execute("ALTER TABLE SALESRETURN_HEADER ADD TAXTYPE NVARCHAR(20)  NULL")

            Cmd_Execute("ALTER TABLE PURCHASE_HEADER ADD TAXTYPE NVARCHAR(20)  NULL")
            Cmd_Execute("ALTER TABLE PURCHASERETURN_HEADER ADD TAXTYPE NVARCHAR(20)  NULL")

            Cmd_Execute("ALTER TABLE HOLD_HEADER ADD TAXTYPE NVARCHAR(20)  NULL")
            Cmd_Execute("ALTER TABLE EDIT_HEADER ADD TAXTYPE NVARCHAR(20)  NULL")

        End If
        ' Adds a four-decimal TAXABLE column to eight body tables. The marker is SALESORDER_BODY,
        ' not the first table altered.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALESORDER_BODY' AND COLUMN_NAME = 'TAXABLE'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_BODY ADD TAXABLE DECIMAL(15,4) NULL")
            Cmd_Execute("ALTER TABLE SALESORDER_BODY ADD TAXABLE DECIMAL(15,4) NULL")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_BODY ADD TAXABLE DECIMAL(15,4) NULL")
            Cmd_Execute("ALTER TABLE SALESRETURN_BODY ADD TAXABLE DECIMAL(15,4) NULL")

            Cmd_Execute("ALTER TABLE PURCHASE_BODY ADD TAXABLE DECIMAL(15,4) NULL")
            Cmd_Execute("ALTER TABLE PURCHASERETURN_BODY ADD TAXABLE DECIMAL(15,4) NULL")

            Cmd_Execute("ALTER TABLE HOLD_BODY ADD TAXABLE DECIMAL(15,4) NULL")
            Cmd_Execute("ALTER TABLE EDIT_BODY ADD TAXABLE DECIMAL(15,4) NULL")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALESORDER_BODY' AND COLUMN_NAME = 'GROSSLESSDISCOUNT'", False) = 0 Then
            ' Computed columns: SGST is half the row's tax amount, and GROSSLESSDISCOUNT is gross
            ' minus discount amount. For example, TAXAMOUNT 18, GROSS 100 and DISCOUNTAMOUNT 10
            ' give 9 and 90. TAXAMOUNT, GROSS and DISCOUNTAMOUNT must already exist in each table
            ' for its ALTER to succeed.
            Cmd_Execute("ALTER TABLE SALES_BODY ADD SGST AS TAXAMOUNT/2 ,GROSSLESSDISCOUNT AS GROSS-DISCOUNTAMOUNT")
            Cmd_Execute("ALTER TABLE SALESORDER_BODY ADD SGST AS TAXAMOUNT/2 ,GROSSLESSDISCOUNT AS GROSS-DISCOUNTAMOUNT")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_BODY ADD SGST AS TAXAMOUNT/2 ,GROSSLESSDISCOUNT AS GROSS-DISCOUNTAMOUNT")
            Cmd_Execute("ALTER TABLE SALESRETURN_BODY ADD SGST AS TAXAMOUNT/2,GROSSLESSDISCOUNT AS GROSS-DISCOUNTAMOUNT")

            Cmd_Execute("ALTER TABLE PURCHASE_BODY ADD SGST AS TAXAMOUNT/2,GROSSLESSDISCOUNT AS GROSS-DISCOUNTAMOUNT")
            Cmd_Execute("ALTER TABLE PURCHASERETURN_BODY ADD SGST AS TAXAMOUNT/2,GROSSLESSDISCOUNT AS GROSS-DISCOUNTAMOUNT")

            ' Headers use their own TAX, GROSS and DISCOUNT columns for the same two computations,
            ' and also get a stored IGST BigInt column.
            Cmd_Execute("ALTER TABLE SALES_HEADER ADD SGST AS TAX/2 ,GROSSLESSDISCOUNT AS GROSS-DISCOUNT,IGST BIGINT NULL")
            Cmd_Execute("ALTER TABLE SALESORDER_HEADER ADD SGST AS TAX/2 ,GROSSLESSDISCOUNT AS GROSS-DISCOUNT,IGST BIGINT NULL")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_HEADER ADD SGST AS TAX/2 ,GROSSLESSDISCOUNT AS GROSS-DISCOUNT,IGST BIGINT NULL")
            Cmd_Execute("ALTER TABLE SALESRETURN_HEADER ADD SGST AS TAX/2,GROSSLESSDISCOUNT AS GROSS-DISCOUNT,IGST BIGINT NULL")

            Cmd_Execute("ALTER TABLE PURCHASE_HEADER ADD SGST AS TAX/2,GROSSLESSDISCOUNT AS GROSS-DISCOUNT,IGST  BIGINT NULL")
            Cmd_Execute("ALTER TABLE PURCHASERETURN_HEADER ADD SGST AS TAX/2,GROSSLESSDISCOUNT AS GROSS-DISCOUNT,IGST  BIGINT NULL")
            ' Accounts get a computed half rate, so TAXRATE 18 gives SGSTRATE 9. It depends on
            ' Master_Account already having TAXRATE.
            Cmd_Execute("ALTER TABLE MASTER_ACCOUNT ADD SGSTRATE AS TAXRATE/2")
        End If

        ' Master_Room.RoomNo is the marker for the hotel schema. Master_Room is created last in
        ' this block, so the marker appears only after every earlier CREATE TABLE here has been
        ' issued.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Room' AND COLUMN_NAME = 'RoomNo'", False) = 0 Then
            ' Keyed on VNo, not ID. TotalMember adds the adult, child, male and female counts and
            ' is NULL if any of them is NULL. TDays takes the hours between CheckInTime and
            ' CheckoutTime, subtracts GraceHours (NULL read as 0), divides by 24 and rounds up,
            ' turning a zero result into 1. For example, 49 hours with no grace gives 3, 50 hours
            ' with 2 grace gives 2, and 1 hour with 2 grace rounds up to 0 and becomes 1. TDays
            ' stays NULL while CheckoutTime is NULL.
            Cmd_Execute("CREATE TABLE [dbo].[HotelBooking_Body](" &
                                                 "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                                                 "	[VNo] [nvarchar](50) NOT NULL," &
                                                 "	[OrderNo] [nvarchar](50) NULL," &
                                                 "	[Date] [date] NULL," &
                                                 "	[AccountID] [bigint] NULL," &
                                                 "	[Time] [datetime] NULL," &
                                                 "	[RoomNo] [bigint] NULL," &
                                                 "	[StaffID] [bigint] NULL," &
                                                 "	[Adult] [bigint] NULL," &
                                                 "	[Child] [bigint] NULL," &
                                                 "	[Male] [bigint] NULL," &
                                                 "	[Female] [bigint] NULL," &
                                                 "	[TotalMember]  AS ((([adult]+[child])+[male])+[female])," &
                                                 "	[BPLevel] [nvarchar](50) NULL," &
                                                 "	[Weight] [nvarchar](50) NULL," &
                                                 "	[Symptoms] [nvarchar](250) NULL," &
                                               "	[Waiting] [bigint] NULL," &
                                               "	[CheckIn] [bigint] NULL," &
                                               "	[CheckInTime] [datetime] NULL," &
                                               "	[CheckOut] [bigint] NULL," &
                                               "	[CheckoutTime] [datetime] NULL," &
                                               "	[GSTBill] [bigint] NULL," &
                                               "	[TDays]  AS (case when ceiling((datediff(hour,[checkintime],[CheckoutTime])-isnull([gracehours],(0)))/(24.00))=(0) then (1) else ceiling((datediff(hour,[checkintime],[CheckoutTime])-isnull([gracehours],(0)))/(24.00)) end)," &
                                               "	[Days] [decimal](15, 2) NULL," &
                                               "	[Rate] [decimal](15, 2) NULL," &
                                               "	[Discount] [decimal](18, 2) NULL," &
                                               "	[Amount] [decimal](15, 2) NULL," &
                                               "	[Grate] [decimal](15, 2) NULL," &
                                               "	[Gst] [decimal](15, 2) NULL," &
                                               "	[GstAmount] [decimal](15, 2) NULL," &
                                               "	[GstDiscount] [decimal](15, 2) NULL," &
                                               "	[GstTotal] [decimal](15, 2) NULL," &
                                               "	[Extra] [decimal](18, 3) NULL," &
                                               "	[Expenses] [decimal](18, 3) NULL," &
                                               "	[NetAmount] [decimal](18, 3) NULL," &
                                               "	[Members] [nvarchar](250) NULL," &
                                               "	[BookingNo] [nvarchar](50) NULL," &
                                               "	[BookingRef] [bigint] NULL," &
                                                "	[BookingType] [nvarchar](50) NULL," &
                                                "	[Commision] [decimal](18, 2) NULL," &
                                                "	[Purpose] [nvarchar](50) NULL," &
                                                "	[Status] [nvarchar](50) NULL," &
                                                "	[G_VNo] [nvarchar](50) NULL," &
                                              "	[Rooms] [bigint] NULL," &
                                              "	[GraceHours] [decimal](18, 2) NULL," &
                                              "	[Card] [decimal](18, 2) NULL," &
                                              "	[Cash] [decimal](18, 2) NULL," &
                                              "	[Balance] [decimal](18, 2) NULL," &
                                              "	[Refund] [decimal](18, 2) NULL," &
                                              "	[BookingStaff] [bigint] NULL," &
                                              "	[CheckInStaff] [bigint] NULL," &
                                              "	[CheckoutStaff] [bigint] NULL," &
                                              "	[Advance] [decimal](18, 2) NULL," &
                                              "	[IDV]  AS ([id])," &
                                              "	[OnlineCost] [decimal](18, 2) NULL," &
                                             " CONSTRAINT [PK_Patientappointment_Body'] PRIMARY KEY CLUSTERED " &
                                             "(" &
                                             "	[VNo] ASC" &
                                             ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
                                             ") ON [PRIMARY] ")


            ' Per-room lines for a booking. The base is days times Grate, minus Discount, plus
            ' ExAmt, with missing Discount or ExAmt read as 0. GstAmount is base times Gst/100,
            ' CGstAmount and SGST are each half of that, and GstTotal is base plus GstAmount.
            ' Example: 2 days at 1000, Discount 100, ExAmt 50 and Gst 12 give base 1950, GstAmount
            ' 234, halves of 117 and a total of 2184. Excempted holds the base only when Gst is 0,
            ' and Taxable only when Gst is exactly 12; any other rate leaves both at 0.
            Cmd_Execute("CREATE TABLE [dbo].[HotelRoomBooking_Body](" &
                            "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                            "	[VNo] [bigint] NULL," &
                            "	[RoomNo] [bigint] NULL," &
                             "  RoomQty bigint NULL," &
                            "	[Days] [bigint] NULL," &
                            "	[Rate] [decimal](15, 2) NULL," &
                            "	[Discount] [decimal](18, 2) NULL," &
                            "	[Amount] [decimal](15, 2) NULL," &
                            "	[Grate] [decimal](15, 2) NULL," &
                            "	[Gst] [decimal](15, 2) NULL," &
                            "	[GstAmount]  AS ((([days]*[grate]-isnull([Discount],(0)))+isnull([EXAMT],(0)))*([gst]/(100)))," &
                            "	[GstDiscount] [decimal](15, 2) NULL," &
                            "	[GstTaxable]  AS (([days]*[grate]-isnull([Discount],(0)))+isnull([EXAMT],(0)))," &
                            "	[GstTotal]  AS ((([days]*[grate]-isnull([Discount],(0)))+isnull([EXAMT],(0)))*([gst]/(100))+(([days]*[grate]-isnull([Discount],(0)))+isnull([EXAMT],(0))))," &
                            "	[Exper] [decimal](15, 2) NULL," &
                            "	[ExAmt] [decimal](15, 2) NULL," &
                            "	[NetAmount] [decimal](15, 2) NULL," &
                            "	[Status] [nvarchar](50) NULL," &
                            "	[IDV]  AS ([vno])," &
                            "	[CGst]  AS (isnull([gst],(0))/(2))," &
                            "	[CGstAmount]  AS (((([days]*[grate]-isnull([Discount],(0)))+isnull([EXAMT],(0)))*([gst]/(100)))/(2))," &
                            "	[basicroom] [bigint] NULL," &
                            "	[Excempted]  AS (case when [gst]=(0.00) then ([days]*[grate]-isnull([Discount],(0)))+isnull([EXAMT],(0)) else (0) end)," &
                            "	[Taxable]  AS (case when [gst]=(12.00) then ([days]*[grate]-isnull([Discount],(0)))+isnull([EXAMT],(0)) else (0) end)," &
                            "	[SGST]  AS (((([days]*[grate]-isnull([Discount],(0)))+isnull([EXAMT],(0)))*([gst]/(100)))/(2))," &
                            " CONSTRAINT [PK_HotelBookRoom_Body] PRIMARY KEY CLUSTERED " &
                            "(" &
                            "	[ID] ASC" &
                            ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
                            ") ON [PRIMARY] ")

            ' Expense lines per booking voucher. IDV is a computed copy of Vno, and RoomNo is
            ' added later by the HotelRoomExp_Body block.
            Cmd_Execute("CREATE TABLE [dbo].[HotelRoomExp_Body](" &
                        "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                        "	[Time] [datetime] NULL," &
                        "	[Vno] [bigint] NULL," &
                        "	[Particular] [nvarchar](100) NULL," &
                        "	[Amount] [decimal](18, 2) NULL," &
                        "	[IDV]  AS ([vno])," &
                        " CONSTRAINT [PK_HotelRoomExp_Body] PRIMARY KEY CLUSTERED " &
                        "(" &
                        "	[ID] ASC" &
                        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
                        ") ON [PRIMARY] ")
            ' Cleaning log table holding start and finish times, a room number and two staff ID
            ' columns, keyed on its identity ID.
            Cmd_Execute("CREATE TABLE [dbo].[HotelRoomClean_Body](" &
         "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
         "	[StartTime] [datetime] NULL,	[FinishTime] [datetime] NULL,	[Roomno] [bigint] NULL,	[Serviceman] [bigint] NULL,	[Serviceman1] [bigint] NULL, CONSTRAINT [PK_HotelRoomClean_Body] PRIMARY KEY CLUSTERED (	[ID] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]")

            ' RoomNo here is NVarchar, while the booking and expense tables store RoomNo as
            ' BigInt.
            Cmd_Execute("CREATE TABLE [dbo].[Master_Room](" &
                            "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                            "	[RoomNo] NVarchar(20) NULL," &
                            "	[FloorNo] NVarchar(20) NULL," &
                            "	[Type] [nvarchar](50) NULL," &
                            "	[Clean] [bigint] NULL," &
                            "	[Block] [bigint] NULL," &
                            "	[CheckIn] [bigint] NULL," &
                            "	[Remarks] [nvarchar](50) NULL," &
                            "	[CheckoutClean] [bigint] NULL," &
                            " CONSTRAINT [PK_Master_Room] PRIMARY KEY CLUSTERED " &
                            "(" &
                            "	[ID] ASC" &
                            ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
                            ") ON [PRIMARY] ")
        End If

        ' Restaurent, ExpRate and FoodPlan each have their own marker, so each is added
        ' independently of the other two.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='HotelBooking_Body' AND COLUMN_NAME = 'Restaurent'", False) = 0 Then
            Cmd_Execute("Alter Table HotelBooking_Body Add Restaurent Decimal(18,2) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='HotelRoomBooking_Body' AND COLUMN_NAME = 'ExpRate'", False) = 0 Then
            Cmd_Execute("Alter Table HotelRoomBooking_Body Add ExpRate Decimal(18,2) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='HotelBooking_Body' AND COLUMN_NAME = 'FoodPlan'", False) = 0 Then
            Cmd_Execute("Alter Table HotelBooking_Body Add FoodPlan NVarchar(50) Null")
        End If
        ' The StartTime check detects whether HotelRoomBlock_Body exists at all, since the whole
        ' table is created in one statement.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='HotelRoomBlock_Body' AND COLUMN_NAME = 'StartTime'", False) = 0 Then
            Cmd_Execute("CREATE TABLE [dbo].[HotelRoomBlock_Body](" &
            "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
            "	[StartTime] [datetime] NULL," &
            "	[FinishTime] [datetime] NULL," &
            "	[Roomno] [bigint] NULL," &
            "	[Reason] [nvarchar](200) NULL," &
            "	[Status] [nvarchar](50) NULL" &
            ") ON [PRIMARY] ")
        End If

        ' RoomNo on HotelRoomExp_Body gates three changes: that column, the new
        ' HotelRoomReceipt_Body table, and the shift columns on HotelBooking_Body.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='HotelRoomExp_Body' AND COLUMN_NAME = 'RoomNo'", False) = 0 Then
            Cmd_Execute("Alter Table HotelRoomExp_Body Add RoomNo BigInt Null")

            ' Receipt rows copy the expense table's layout, including the computed IDV, with
            ' RoomNo included from the start. The settlement columns are added later by the
            ' M2_5_15 block.
            Cmd_Execute("CREATE TABLE [dbo].[HotelRoomReceipt_Body](" &
                     "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                "	[Time] [datetime] NULL,	[Vno] [bigint] NULL,	[Particular] [nvarchar](100) NULL,	[Amount] [decimal](18, 2) NULL,	[IDV]  AS ([vno]),	[RoomNo] [bigint] NULL, CONSTRAINT [PK_HotelRoomReceipt_Body] PRIMARY KEY CLUSTERED (	[ID] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]")


            Cmd_Execute("Alter Table HotelBooking_Body Add ShiftVNo Bigint Null,ShiftAmount Decimal(15,2) Null")
        End If

        ' Extends Master_Room, created in the hotel block above, with account, address, room type
        ' and occupancy columns.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Room' AND COLUMN_NAME = 'Account'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Room Add Account BigInt Null,Address Nvarchar(50) Null,RoomType NVarchar(50) Null,Members BIGInt Null,Adult BIGInt Null,Child BIGInt Null ")
        End If

        ' Here the guard is a Menu_Settings row rather than a column. The foreign keys are added
        ' only when the CREATE TABLE call returns True, while the menu row is inserted either way,
        ' so the block runs once whether or not the table was created.
        If SingleInteger("Select COUNT(*) from menu_settings where reportID='M2_5_16'", False) = 0 Then
            Dim Val3 As String = ""
            If Cmd_Execute("CREATE TABLE [dbo].[OnlineSales_order](" &
                    "	[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                    "	[VNo] [bigint] NULL," &
                    "	[AccountID] [bigint] NULL," &
                    "	[ProductID] [bigint] NULL," &
                    "	[BatchID] [bigint] NULL," &
                    "	[Quantity] [decimal](15, 3) NULL," &
                    "	[Discount] [decimal](18, 2) NULL," &
                    "	[MRP] [decimal](18, 2) NULL," &
                    "	[Rate] [decimal](18, 2) NULL," &
                    "	[RefVNO] [nvarchar](50) NULL," &
                    "	[Date] [date] NULL,Ref_id BigInt Null" &
                    " CONSTRAINT [PK_OnlineSales_order] PRIMARY KEY CLUSTERED " &
                    "(" &
                    "	[ID] ASC" &
                    ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
                    ") ON [PRIMARY] ") Then

                ' The three foreign keys are chained across these statements: each string enables
                ' the constraint added by the previous one and adds the next. AccountID, BatchID
                ' and ProductID end up checked against Master_Account, Master_BatchList and
                ' Master_Product.
                Cmd_Execute(" ALTER TABLE [dbo].[OnlineSales_order]  WITH CHECK ADD  CONSTRAINT [FK_OnlineSales_Body_Master_Account] FOREIGN KEY([AccountID])" &
                " REFERENCES [dbo].[Master_Account] ([ID]) " &
                "")
                Cmd_Execute(" ALTER TABLE [dbo].[OnlineSales_order] CHECK CONSTRAINT [FK_OnlineSales_Body_Master_Account] ALTER TABLE [dbo].[OnlineSales_order]  WITH CHECK ADD  CONSTRAINT [FK_OnlineSales_Body_Master_BatchList] FOREIGN KEY([BatchID])" &
                "REFERENCES [dbo].[Master_BatchList] ([ID]) " &
                            "")


                Cmd_Execute(" ALTER TABLE [dbo].[OnlineSales_order] CHECK CONSTRAINT [FK_OnlineSales_Body_Master_BatchList] ALTER TABLE [dbo].[OnlineSales_order]  WITH CHECK ADD  CONSTRAINT [FK_OnlineSales_Body_Master_Product] FOREIGN KEY([ProductID])" &
                "REFERENCES [dbo].[Master_Product] ([ID]) " &
                            "")

                Cmd_Execute(" ALTER TABLE [dbo].[OnlineSales_order] CHECK CONSTRAINT [FK_OnlineSales_Body_Master_Product]")


            End If
            If Val3 <> "" Then Cmd_Execute(Val3)

            ' This is a positional insert: the five selected values fill Menu_Settings columns in
            ' table order. It relies on that order being report ID, report name, header text,
            ' click and visibility.
            Cmd_Execute("Insert Into Menu_Settings Select 'M2_5_16' as RID,'TOOLS' as RName,'Online Order' as HText,1 as Click,1 as Visiblity ")

        End If

        ' The M2_5_15 menu row also gates settlement columns on HotelRoomReceipt_Body and a Credit
        ' column on HotelBooking_Body. Both tables are created by earlier blocks.
        If SingleInteger("Select COUNT(*) from menu_settings where reportID='M2_5_15'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings Select 'M2_5_15' as RID,'TOOLS' as RName,'Hotel_Settlement' as HText,1 as Click,1 as Visiblity ")
            Cmd_Execute("Alter Table HotelRoomReceipt_Body Add SettlementType Nvarchar(50) Null,[PaymentMode]  Nvarchar(50) Null,CardType  Nvarchar(50) Null,[BankName]  Nvarchar(50) Null")
            Cmd_Execute("Alter Table [HotelBooking_Body] Add [Credit] Decimal(15,2) Null")
        End If
        ' The customer column of HotelMiscellaneous_body marks this block, which creates that
        ' table and also Hotelresidency_Sales.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='HotelMiscellaneous_body' AND COLUMN_NAME = 'customer'", False) = 0 Then
            Cmd_Execute("CREATE TABLE [dbo].[HotelMiscellaneous_body](" &
    "	[id] [bigint] IDENTITY(1,1) NOT NULL," &
    "	[vno] [bigint] NULL,[Time] [nvarchar](100) NULL,[Event] [nvarchar](100) NULL," &
    "	[customer] [nvarchar](200) NULL,[Remarks] [nvarchar](200) NULL," &
    "	[mobileno] [nvarchar](50) NULL," &
    "	[address] [nvarchar](200) NULL," &
    "	[City] [nvarchar](200) NULL," &
    "	[Gstno] [nvarchar](50) NULL," &
    "	[date] [date] NULL," &
    "	[Particular] [nvarchar](100) NULL," &
    "	[qty] [decimal](18, 2) NULL," &
    "	[rate] [decimal](18, 2) NULL," &
    "	[tax] [decimal](18, 2) NULL," &
    "	[amount] [decimal](18, 2) NULL," &
    " CONSTRAINT [PK_Hotelmisealeneous_body] PRIMARY KEY CLUSTERED " &
    "(" &
    "	[id] ASC" &
    ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
    ") ON [PRIMARY]  ")
            Cmd_Execute("CREATE TABLE [dbo].[Hotelresidency_Sales](" &
 "	[Id] [bigint] IDENTITY(1,1) NOT NULL," &
 "	[AccountID] [bigint] NULL," &
 "	[Date] [date] NULL," &
 "	[Time] [nvarchar](50) NULL," &
 "	[Product] [bigint] NULL," &
 "	[Qty] [decimal](18, 2) NULL," &
 "	[Rate] [decimal](18, 2) NULL," &
 "	[Amount] [decimal](18, 2) NULL," &
 "	[Narrations] [nvarchar](150) NULL" &
 ") ON [PRIMARY]")
        End If

        ' Each of the following menu entries is guarded by its own report ID, so any missing one
        ' is added on its own with the same positional insert.
        If SingleInteger("Select COUNT(*) from menu_settings where reportID='M2_5_8'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings Select 'M2_5_8' as RID,'TOOLS' as RName,'Points Issue' as HText,1 as Click,1 as Visiblity ")
        End If

        ' This entry goes under the MASTER report name instead of TOOLS.
        If SingleInteger("Select COUNT(*) from menu_settings where ReportID='M1_13'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings Select 'M1_13' as RID,'MASTER' as RName,'KOT Master' as HText,1 as Click,1 as Visiblity ")
        End If


        If SingleInteger("Select COUNT(*) from menu_settings where reportID='M2_5_10'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings Select 'M2_5_10' as RID,'TOOLS' as RName,'Hotel Booking' as HText,1 as Click,1 as Visiblity ")
        End If
        If SingleInteger("Select COUNT(*) from menu_settings where reportID='M2_5_11'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings Select 'M2_5_11' as RID,'TOOLS' as RName,'Hotel KotOrder' as HText,1 as Click,1 as Visiblity ")
        End If

        If SingleInteger("Select COUNT(*) from menu_settings where reportID='M2_5_12'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings Select 'M2_5_12' as RID,'TOOLS' as RName,'Jwell Chit' as HText,1 as Click,1 as Visiblity ")
        End If
        If SingleInteger("Select COUNT(*) from menu_settings where reportID='M2_5_13'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings Select 'M2_5_13' as RID,'TOOLS' as RName,'Residancy' as HText,1 as Click,1 as Visiblity ")
        End If
        If SingleInteger("Select COUNT(*) from menu_settings where reportID='M2_5_14'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings Select 'M2_5_14' as RID,'TOOLS' as RName,'Miscellaneous' as HText,1 as Click,1 as Visiblity ")
        End If

        If SingleInteger("Select COUNT(*) from menu_settings where reportID='M2_5_9'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings Select 'M2_5_9' as RID,'TOOLS' as RName,'User Sales' as HText,1 as Click,1 as Visiblity ")
        End If


        ' FreeManualQty and InclPurchase below are separate one-column additions to
        ' MASTER_BATCHLIST, each with its own marker.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'FreeManualQty'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD FreeManualQty Decimal(15,2) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'InclPurchase'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD InclPurchase Decimal(15,4) Null")
        End If
        ' CardDescription, CoupenQty and CoupenValue go to six headers: sales, sales return,
        ' order, performa, internal consumption and hold.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_Header' AND COLUMN_NAME = 'CardDescription'", False) = 0 Then
            Cmd_Execute("alter table Sales_Header add CardDescription NVarchar(200) Null,CoupenQty BigInt Null,CoupenValue BigInt Null")
            Cmd_Execute("alter table Salesreturn_Header add CardDescription NVarchar(200) Null,CoupenQty BigInt Null,CoupenValue BigInt Null")
            Cmd_Execute("alter table Salesorder_Header add CardDescription NVarchar(200) Null,CoupenQty BigInt Null,CoupenValue BigInt Null")
            Cmd_Execute("alter table Salesperforma_Header add CardDescription NVarchar(200) Null,CoupenQty BigInt Null,CoupenValue BigInt Null")
            Cmd_Execute("alter table Internalconsumption_Header add CardDescription NVarchar(200) Null,CoupenQty BigInt Null,CoupenValue BigInt Null")
            Cmd_Execute("alter table Hold_Header add CardDescription NVarchar(200) Null,CoupenQty BigInt Null,CoupenValue BigInt Null")
        End If
        ' Temp_Data's Descriptions column gates three changes: the table itself, the M2_5_7 menu
        ' entry and the BULKSMS SMS setting.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Temp_Data' AND COLUMN_NAME = 'Descriptions'", False) = 0 Then
            Cmd_Execute("Create Table Temp_Data (VNo NVarchar(20) Not Null,Descriptions NVarchar(20) Null)")
            ' This menu insert names its columns, so unlike the positional inserts it does not
            ' depend on the table's column order. CLICK and VISIBLITY are given as the strings
            ' '1'.
            Cmd_Execute("INSERT INTO MENU_SETTINGS(REPORTID,REPORTNAME,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M2_5_7',	'TOOLS',	'SMS',	'1'	,'1')")

            ' Removing any existing BULKSMS row first means the insert below does not leave a
            ' second one beside it.
            Cmd_Execute("Delete from Settings_Smssettings Where Name='BULKSMS'")

            ' Status is stored as 0, and Condition as a query that returns 1. The text fields
            ' Message and Receiver start empty.
            Cmd_Execute("Insert Into [Settings_Smssettings](Name,Form,Subform,Action,Message,Sender,Receiver,Url,Condition ,Status )Values('BULKSMS','BULKSMS','BULKSMS','INSERT','','1','','http://dnd.vtel.in/api/sentsms.php?username=YOUR_SMS_USERNAME&api_password=YOUR_SMS_API_PASSWORD&to=#receiver#&priority=2&sender=SENDERID&message=#message#','select 1',0)")

        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'Manufacturer'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD Manufacturer BigInt Null")
        End If
        ' Duedays is one of the columns named in the account seed inserts above. Those inserts can
        ' succeed only after this block has run on some call.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_ACCOUNT' AND COLUMN_NAME = 'Duedays'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_ACCOUNT ADD Duedays BigINT Null")
        End If
        ' POSTDATE is added to CASH_HEADER as a plain nullable date with no back-fill.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='CASH_HEADER' AND COLUMN_NAME = 'POSTDATE'", False) = 0 Then
            Cmd_Execute("ALTER TABLE CASH_HEADER ADD POSTDATE DATE Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'PrintLabel'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD PrintLabel BigINT Null")
        End If
        ' Dateofreleave and PointsID are stored as NVarchar(20), not as date or numeric types.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_ACCOUNT' AND COLUMN_NAME = 'Dateofreleave'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_ACCOUNT ADD Dateofreleave NVarchar(20) Null,PointsID NVarchar(20) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_ACCOUNT' AND COLUMN_NAME = 'JobTime1'", False) = 0 Then
            ' Adds four Datetime columns in one statement, with JobTime1 as the marker.
            Cmd_Execute("ALTER TABLE MASTER_ACCOUNT ADD Jobtime1 Datetime Null,Jobtime2 Datetime Null,Jobtime3 Datetime Null,Jobtime4 Datetime Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_ACCOUNT' AND COLUMN_NAME = 'Bata'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_ACCOUNT ADD Bata BigInt Null")
        End If
        ' SendSMS is the marker for retyping DateofBirth to Date. The column is dropped and then
        ' added again, so the values it held are not carried over and every existing account's
        ' DateofBirth is NULL afterwards.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_ACCOUNT' AND COLUMN_NAME = 'SendSMS'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_ACCOUNT ADD SendSMS BigInt Null")
            Cmd_Execute("ALTER TABLE MASTER_ACCOUNT Drop Column DateofBirth")
            Cmd_Execute("ALTER TABLE MASTER_ACCOUNT ADD DateofBirth Date Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'ALTERNATEBARCODE'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD ALTERNATEBARCODE NVarchar(250) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'PTAX'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD PTAX BIGINT Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'MINQty'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD MINQty BIGINT Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'Margin'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD Margin BIGINT Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'MaxQty'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD MaxQty BIGINT Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'Points'", False) = 0 Then
            ' Points is a BIT, so it holds only 0, 1 or NULL.
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD Points BIT Null")
        End If
        ' StopSales is read with ISNULL in the BATCHID back-fill at the top, where NULL counts as
        ' not stopped.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'Stopsales'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD Stopsales BIGINT Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='DAYCASH_CLEAR' AND COLUMN_NAME = 'O1'", False) = 0 Then
            ' Adds twenty BigInt count columns: an O series and a C series, each over the suffixes
            ' 0.5 to 1000. Names containing a dot, such as O0.5, must be bracketed in T-SQL.
            Cmd_Execute("ALTER TABLE daycash_clear ADD [O0.5] bigint,O1 bigint,O2 bigint,O5 bigint,O10 bigint,O20 bigint,O50 bigint,O100 bigint,O500 bigint,O1000 bigint,[C0.5] bigint,C1 bigint,C2 bigint,C5 bigint,C10 bigint,C20 bigint,C50 bigint,C100 bigint,C500 bigint,C1000 bigint")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Gridadjustment' AND COLUMN_NAME = 'Readonlyfield'", False) = 0 Then
            ' Readonlyfield is one of the columns the Gridadjustment seed rows in the chit block
            ' set explicitly.
            Cmd_Execute("Alter table Gridadjustment add Readonlyfield Bit Null")
        End If
        ' POINTSVALUE and POINTS go to six headers in two batches, and Master_Account gets
        ' POINTSVALUE. The account seed inserts above name that column.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_HEADER' AND COLUMN_NAME = 'POINTSVALUE'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_HEADER ADD POINTSVALUE DECIMAL(15,2) Null ALTER TABLE SALESRETURN_HEADER ADD POINTSVALUE DECIMAL(15,2) Null ALTER TABLE SALESPERFORMA_HEADER ADD POINTSVALUE DECIMAL(15,2) Null ALTER TABLE SALESORDER_HEADER ADD POINTSVALUE DECIMAL(15,2) Null ALTER TABLE INTERNALCONSUMPTION_HEADER ADD POINTSVALUE DECIMAL(15,2) Null ALTER TABLE HOLD_HEADER ADD POINTSVALUE DECIMAL(15,2) Null")
            Cmd_Execute("ALTER TABLE SALES_HEADER ADD POINTS DECIMAL(15,2) Null ALTER TABLE SALESRETURN_HEADER ADD POINTS DECIMAL(15,2) Null ALTER TABLE SALESPERFORMA_HEADER ADD POINTS DECIMAL(15,2) Null ALTER TABLE SALESORDER_HEADER ADD POINTS DECIMAL(15,2) Null ALTER TABLE INTERNALCONSUMPTION_HEADER ADD POINTS DECIMAL(15,2) Null  ALTER TABLE HOLD_HEADER ADD POINTS DECIMAL(15,2) Null")
            Cmd_Execute("ALTER TABLE Master_Account ADD POINTSVALUE DECIMAL(15,2) Null")
        End If
        ' DeliveryBoy is added to six headers. This block also adds Message to Master_Company.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_HEADER' AND COLUMN_NAME = 'DeliveryBoy'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_HEADER ADD DeliveryBoy Bigint Null ALTER TABLE SALESRETURN_HEADER ADD DeliveryBoy Bigint Null ALTER TABLE SALESPERFORMA_HEADER ADD DeliveryBoy Bigint Null ALTER TABLE SALESORDER_HEADER ADD DeliveryBoy Bigint Null ALTER TABLE INTERNALCONSUMPTION_HEADER ADD DeliveryBoy Bigint Null  ALTER TABLE HOLD_HEADER ADD DeliveryBoy Bigint Null")
            Cmd_Execute("ALTER TABLE Master_Company ADD Message NVarchar(250) Null")

        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'Freedescriptions'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD Freedescriptions NVarchar(100) Null")
        End If
        ' BatchDate is read both by the BATCHID back-fill at the top and by the BDate back-fill.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'BatchDate'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD BatchDate Date Null")
        End If
        ' When SPLInclrate is missing, OrderQty is added with it. The next block adds OrderQty
        ' alone where SPLInclrate already existed but OrderQty did not.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'SPLInclrate'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD SPLInclrate Decimal(18,4) Null")
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD OrderQty Decimal(18,4) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'OrderQty'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD OrderQty Decimal(18,4) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_PRODUCT' AND COLUMN_NAME = 'Unit'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_PRODUCT ADD Unit NVarchar(20) Null")
        End If
        ' RType, RMeasure and RBatchID are added in one statement, with RType as the marker.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='MASTER_BATCHLIST' AND COLUMN_NAME = 'RType'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_BATCHLIST ADD RType NVarchar(100) Null,RMeasure Decimal(15,3) Null,RBatchID BigInt Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_BODY' AND COLUMN_NAME = 'SPInclrate'", False) = 0 Then
            ' The string holds several semicolon-separated ALTERs sent as one batch. The marker
            ' covers only SALES_BODY, the first table in the list.
            Cmd_Execute("ALTER TABLE SALES_BODY ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE SALESRETURN_BODY ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE SALESORDER_BODY ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE SALESPERFORMA_BODY ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE Deliverynote_Body ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE InternalConsumption_Body ADD SPInclrate Decimal(18,3) NULL;")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='PURCHASE_BODY' AND COLUMN_NAME = 'SPInclrate'", False) = 0 Then
            ' Covers the opening stock, purchase, purchase return, order, performa, damaged and
            ' material receipt bodies, with PURCHASE_BODY as the marker.
            Cmd_Execute("ALTER TABLE OPENINGSTOCK_BODY ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE PURCHASE_BODY ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE PURCHASERETURN_BODY ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE PURCHASEORDER_BODY ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE PURCHASEPERFORMA_BODY ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE Damaged_Body ADD SPInclrate Decimal(18,3) NULL;ALTER TABLE Materialreceipt_Body ADD SPInclrate Decimal(18,3) NULL;")

        End If

        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Damaged_Header' AND COLUMN_NAME = 'ESTIMATEVALUE'", False) = 0 Then
            ' The Damaged_Header marker also gates a Discount column on Cash_Body and, in the next
            ' statement, UnitPurchaserate on Damaged_Body.
            Cmd_Execute("ALTER TABLE Damaged_Header ADD ESTIMATEVALUE Decimal(18,3) NULL;ALTER TABLE Cash_Body ADD Discount Decimal(18,3) NULL;")
            Cmd_Execute("ALTER TABLE Damaged_Body ADD UnitPurchaserate Decimal(18,3) NULL;")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='HOLD_BODY' AND COLUMN_NAME = 'SPInclrate'", False) = 0 Then
            Cmd_Execute("ALTER TABLE HOLD_BODY ADD SPInclrate Decimal(18,3) NULL")
        End If
        ' Adds the 2000 and 200 columns for both series in separate statements, with C2000 as the
        ' marker.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='DAYCASH_CLEAR' AND COLUMN_NAME = 'C2000'", False) = 0 Then
            Cmd_Execute("ALTER TABLE DAYCASH_CLEAR ADD [C2000] BIGINT NULL")
            Cmd_Execute("ALTER TABLE DAYCASH_CLEAR ADD [O2000] BIGINT NULL")
            Cmd_Execute("ALTER TABLE DAYCASH_CLEAR ADD [C200] BIGINT NULL")
            Cmd_Execute("ALTER TABLE DAYCASH_CLEAR ADD [O200] BIGINT NULL")
        End If


        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='DAYCASH_CLEAR' AND COLUMN_NAME = 'C200'", False) = 0 Then
            Cmd_Execute("ALTER TABLE DAYCASH_CLEAR ADD [O200] BIGINT NULL,[C200] BIGINT NULL")
        End If
        ' Purchase_Body gets DiffGain under its own marker. The next block covers five other body
        ' tables under a Damaged_body marker, so the two blocks apply independently.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Purchase_Body' AND COLUMN_NAME = 'DiffGain'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Purchase_Body ADD [DiffGain] Decimal(15,2) NULL")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Damaged_body' AND COLUMN_NAME = 'DiffGain'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Damaged_body ADD [DiffGain] Decimal(15,2) NULL")
            Cmd_Execute("ALTER TABLE Purchaseperforma_Body ADD [DiffGain] Decimal(15,2) NULL")
            Cmd_Execute("ALTER TABLE Purchaseorder_Body ADD [DiffGain] Decimal(15,2) NULL")
            Cmd_Execute("ALTER TABLE Openingstock_Body ADD [DiffGain] Decimal(15,2) NULL")
            Cmd_Execute("ALTER TABLE Purchasereturn_Body ADD [DiffGain] Decimal(15,2) NULL")
        End If

        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='DAYCASH_CLEAR' AND COLUMN_NAME = 'C2000'", False) = 0 Then
            Cmd_Execute("ALTER TABLE DAYCASH_CLEAR ADD [O2000] BIGINT NULL,[C2000] BIGINT NULL")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Staffincrement_Body' AND COLUMN_NAME = 'Account'", False) = 0 Then
            ' Staffincrement_Body is created with an inline primary key on its identity ID, so SQL
            ' Server generates the constraint name.
            Cmd_Execute("CREATE TABLE Staffincrement_Body([ID] [bigint] IDENTITY(1,1) NOT NULL Primary Key,Date Date Null,Account bigint Null,Amount Bigint Null,Reason NVarchar(100) Null)")
        End If

        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Report_ConfigReport' AND COLUMN_NAME = 'Freeze'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Report_ConfigReport ADD Freeze Int NULL")
        End If

        ' The Papername marker on Gui_Page_Settings also gates margin columns: MRPMargin and
        ' SalesMargin on four purchase-side bodies, and SalesMargin alone on four sales-side
        ' bodies.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Gui_Page_Settings' AND COLUMN_NAME = 'Papername'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Gui_Page_Settings ADD Papername NVarchar(50) NULL")
            Cmd_Execute("ALTER TABLE Purchase_Body ADD MRPMargin Decimal(15,2) Null,SalesMargin Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Purchasereturn_Body ADD MRPMargin Decimal(15,2) Null,SalesMargin Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Damaged_Body ADD MRPMargin Decimal(15,2) Null,SalesMargin Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Purchaseorder_Body ADD MRPMargin Decimal(15,2) Null,SalesMargin Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Sales_Body ADD SalesMargin Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Salesreturn_Body ADD SalesMargin Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE SalesOrder_Body ADD SalesMargin Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Internalconsumption_Body ADD SalesMargin Decimal(15,2) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Openingstock_Body' AND COLUMN_NAME = 'OldSPInclRate'", False) = 0 Then
            ' OldSPInclRate and OldStockbal go to seven body tables. The marker is
            ' Openingstock_Body, fourth in the list.
            Cmd_Execute("ALTER TABLE Purchase_Body ADD OldSPInclRate Decimal(15,2) Null,OldStockbal Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Purchasereturn_Body ADD OldSPInclRate Decimal(15,2) Null,OldStockbal Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Physicalstock_Body ADD OldSPInclRate Decimal(15,2) Null,OldStockbal Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Openingstock_Body ADD OldSPInclRate Decimal(15,2) Null,OldStockbal Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Damaged_Body ADD OldSPInclRate Decimal(15,2) Null,OldStockbal Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Purchaseorder_Body ADD OldSPInclRate Decimal(15,2) Null,OldStockbal Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Internalconsumption_Body ADD OldSPInclRate Decimal(15,2) Null,OldStockbal Decimal(15,2) Null")
        End If

        ' Sales_header.ChitmemberID gates extensions to the chit tables created in the GoldGain
        ' block. Those tables must exist before these ALTERs and the foreign key to ChitMembers
        ' run.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_header' AND COLUMN_NAME = 'ChitmemberID'", False) = 0 Then
            Cmd_Execute("Alter Table Sales_header Add ChitmemberID bigInt Null,ChitCash Decimal(15,2) Null,ChitGold Decimal(15,3) Null")
            ' Adds Status and CashBack to each member row. Existing members get NULL in both.
            Cmd_Execute("Alter Table chitmembers Add Status Nvarchar(20) Null, CashBack Decimal(15,2) Null")

            Cmd_Execute("Alter table chitreceipt add PaidDate Date Null")
            ' Adds gold and cash offer figures and a scheme name to each chit group.
            Cmd_Execute("Alter Table chitgroup Add OfferGold Decimal(15,3) Null,OfferCash Decimal(15,2) Null,Scheme Nvarchar(100) Null")

            ' Netcharges_Body gains Product and ChitmemberID. The next four statements make each
            ' an enabled foreign key, to Master_Product and to ChitMembers respectively.
            Cmd_Execute("Alter  Table Netcharges_Body Add Product Bigint Null,ChitmemberID Bigint Null")


            Cmd_Execute("ALTER TABLE [dbo].Netcharges_Body  WITH CHECK ADD  CONSTRAINT [FK_Netcharges_Body_Master_Product] FOREIGN KEY([Product])" &
            "REFERENCES [dbo].[Master_Product] ([ID])")
            Cmd_Execute("ALTER TABLE [dbo].Netcharges_Body CHECK CONSTRAINT [FK_Netcharges_Body_Master_Product]")
            Cmd_Execute("ALTER TABLE [dbo].Netcharges_Body  WITH CHECK ADD  CONSTRAINT [FK_Netcharges_Body_ChitMembers] FOREIGN KEY([ChitmemberID])" &
            "REFERENCES [dbo].[ChitMembers] ([ID])")
            Cmd_Execute("ALTER TABLE [dbo].Netcharges_Body CHECK CONSTRAINT [FK_Netcharges_Body_ChitMembers]")


            ' Inserts eighteen grid layout rows in one batch with explicit IDs 2873 to 2890: nine
            ' fields each for CHIT_NETCHARGES and OLDGOLD_NETCHARGES, with Display_at running 0 to
            ' 8 in each grid. Visiblity 0 hides Waste, Round, Remarks5 and Remarks6 in the chit
            ' grid, but only Remarks5 and Remarks6 in the old-gold grid. Readonlyfield is 0 on all
            ' rows.
            Cmd_Execute("INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2873, N'CHIT_NETCHARGES', N'Type', 54, N'Type', 1, 0, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2874, N'CHIT_NETCHARGES', N'Account', 187, N'Particular', 1, 1, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2875, N'CHIT_NETCHARGES', N'Weight', 120, N'Weight', 1, 2, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2876, N'CHIT_NETCHARGES', N'Waste', 100, N'Waste', 0, 3, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2877, N'CHIT_NETCHARGES', N'Rate', 120, N'Rate', 1, 4, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2878, N'CHIT_NETCHARGES', N'Round', 150, N'Round', 0, 5, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2879, N'CHIT_NETCHARGES', N'Amount', 120, N'Amount', 1, 6, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2880, N'CHIT_NETCHARGES', N'Remarks5', 301, N'Remarks5', 0, 7, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2881, N'CHIT_NETCHARGES', N'Remarks6', 601, N'Remarks6', 0, 8, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2882, N'OLDGOLD_NETCHARGES', N'Type', 86, N'Type', 1, 0, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2883, N'OLDGOLD_NETCHARGES', N'Account', 127, N'Particular', 1, 1, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2884, N'OLDGOLD_NETCHARGES', N'Weight', 78, N'Weight', 1, 2, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2885, N'OLDGOLD_NETCHARGES', N'Waste', 77, N'Waste', 1, 3, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2886, N'OLDGOLD_NETCHARGES', N'Rate', 78, N'Rate', 1, 4, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2887, N'OLDGOLD_NETCHARGES', N'Round', 53, N'Round', 1, 5, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2888, N'OLDGOLD_NETCHARGES', N'Amount', 102, N'Amount', 1, 6, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2889, N'OLDGOLD_NETCHARGES', N'Remarks5', 301, N'Remarks5', 0, 7, NULL, 0) " &
            "INSERT [dbo].[Gridadjustment] ([ID], [GridName], [Field], [Width], [LabelName], [Visiblity], [Display_at], [Skipit], [Readonlyfield]) VALUES (2890, N'OLDGOLD_NETCHARGES', N'Remarks6', 601, N'Remarks6', 0, 8, NULL, 0) ")
        End If

        ' The guard checks only M5_1_1, yet eleven rows are inserted: M5, M5_1 and M5_1_1 to
        ' M5_1_9. If M5_1_1 is missing while the others exist, those others are inserted again.
        If SingleInteger("SELECT COUNT(*)  From Menu_settings where reportid='M5_1_1'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5','REPORTDATA','REPORTDATA',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1','REPORTDATA','REPORTDATA',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_1','REPORTDATA','SALES',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_2','REPORTDATA','PURCHASE',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_3','REPORTDATA','PRODUCT',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_4','REPORTDATA','ACCOUNT',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_5','REPORTDATA','FINANCE',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_6','REPORTDATA','FINAL ACCOUNTS',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_7','REPORTDATA','TAX GENERATE',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_8','REPORTDATA','SECONDARY ACCOUNT',1,1)")
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_9','REPORTDATA','PROFIT',1,1)")
        End If

        ' M5_1_10 has its own guard, so it is added even where the M5_1_1 set already exists.
        If SingleInteger("SELECT COUNT(*)  From Menu_settings where reportid='M5_1_10'", False) = 0 Then
            Cmd_Execute("Insert Into Menu_Settings (REPORTID ,REPORTNAME ,HEADERTEXT ,CLICK ,VISIBLITY )VALUES('M5_1_10','REPORTDATA','HOTEL',1,1)")

        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Batchlist_Barcode' AND COLUMN_NAME = 'BatchID'", False) = 0 Then
            ' Master_Batchlist_Barcode has no key or unique constraint, so nothing prevents
            ' several barcode rows for one BatchID, or repeated pairs.
            Cmd_Execute("CREATE TABLE [dbo].[Master_Batchlist_Barcode](" &
                                  "	[BatchID] [bigint] NULL," &
                                  "	[Barcode] [nvarchar](50) NULL" &
                                  ") ON [PRIMARY]")
        End If

        ' Called last, after every schema step above, so whatever View_Updates runs can rely on
        ' the columns and tables added here.
        View_Updates()
    End Sub

End Module
