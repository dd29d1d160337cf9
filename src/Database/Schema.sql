-- The database the program expects, in its plainest working form. MAINFORM runs this script
-- once, on an empty database, split into batches on the lines that say just GO; then it runs
-- Update_Database (General_Class.UpdateDatabase.vb), which adds the rest of the columns and tables.
--
-- Each Update_Database step first tests one marker column (or row) and runs only when it is
-- absent. The tables below therefore hold the columns that existed before those steps, so that
-- each step runs once and cleanly on a new database. A few steps are left out on purpose, by
-- creating their marker and everything they add here:
--   * Master_BatchList.StopSales and BatchDate: the BATCHID and BDate back-fills at the top of
--     Update_Database read them before the steps that add them run.
--   * Master_Account.Duedays, Dateofreleave, PointsID, Jobtime1-4, Bata, POINTSVALUE and the
--     POINTSVALUE/POINTS columns of the six sales-type headers (one step): the CREDITNOTE,
--     DEBITNOTE, CREDITCARD and VOUCHER account rows name them before they are added.
--   * Cash_Body.GoldGain and the chit tables Chitgroup, Chitmembers, Chitreceipt: Chitreceipt
--     needs the columns frmGROUP writes (ChitPaymentID ... ActionTime), which no step adds, so
--     the tables are made here and the chit step is skipped. The later step on
--     Sales_Header.ChitmemberID still adds Status, CashBack, PaidDate, OfferGold, OfferCash and
--     Scheme.
--   * Purchase_Body/PurchaseReturn_Body/PurchaseOrder_Body/PurchasePerforma_Body/
--     Openingstock_Body.CessRate: the Cessamount step already gives Purchase_Body and
--     PurchaseReturn_Body a Cessamount column, so the CessRate step (which adds CessAmount
--     again) would fail there on every start. CessRate is made here; PurchaseOrder_Body,
--     PurchasePerforma_Body and Openingstock_Body get the CessAmount that step would add.
-- Columns a job writes that no step adds are here too: Master_Account.Online_ID, ChitPayment,
-- the extra Chitreceipt columns.
--
-- Amounts are decimal(18,3) unless Update_Database's own DDL gives another type; IDs are
-- bigint IDENTITY where the program inserts rows without an ID. Dates are written by the
-- program as 'MM/dd/yyyy' text, so the login's date format must be mdy (us_english).

CREATE TABLE dbo.Master_User(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    UserName nvarchar(50) NOT NULL,
    Password nvarchar(50) NULL,
    UserType nvarchar(20) NULL,
    Status int NULL
)
GO

CREATE TABLE dbo.Master_Account(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Root nvarchar(100) NULL,
    Parent nvarchar(200) NULL,
    Child nvarchar(200) NULL,
    Name nvarchar(200) NOT NULL DEFAULT N'',
    ISGroup int NULL,
    ShortName nvarchar(100) NOT NULL DEFAULT N'',
    FullName nvarchar(200) NOT NULL DEFAULT N'',
    Description nvarchar(250) NOT NULL DEFAULT N'',
    AccountType int NULL,
    PartyType nvarchar(50) NOT NULL DEFAULT N'',
    Street nvarchar(200) NULL,
    Address1 nvarchar(200) NULL,
    Address2 nvarchar(200) NULL,
    City nvarchar(100) NULL,
    District nvarchar(100) NULL,
    State nvarchar(100) NULL,
    Country nvarchar(100) NULL,
    PIN nvarchar(20) NULL,
    DrugLicenceNO nvarchar(100) NULL,
    RegisterNo nvarchar(100) NULL,
    TIN nvarchar(100) NULL,
    CST nvarchar(100) NULL,
    Prefix nvarchar(20) NULL,
    FatherName nvarchar(200) NULL,
    MotherName nvarchar(200) NULL,
    DateofBirth date NULL,
    Gender nvarchar(20) NULL,
    Caste nvarchar(100) NULL,
    Religion nvarchar(100) NULL,
    Business nvarchar(200) NULL,
    AnnualIncome nvarchar(50) NULL,
    Physical1 nvarchar(100) NULL,
    Physical2 nvarchar(100) NULL,
    MaritalStatus nvarchar(50) NULL,
    SpouceName nvarchar(200) NULL,
    Childrens nvarchar(100) NULL,
    Phone1 nvarchar(50) NOT NULL DEFAULT N'',
    Phone2 nvarchar(50) NULL,
    Mobile1 nvarchar(50) NULL,
    Mobile2 nvarchar(50) NULL,
    EmailID1 nvarchar(100) NULL,
    EmailID2 nvarchar(100) NULL,
    Website nvarchar(200) NULL,
    Interest decimal(18,3) NULL,
    Commission decimal(18,3) NULL,
    BankName nvarchar(200) NULL,
    BankAccountName nvarchar(200) NULL,
    BankAccountNo nvarchar(100) NULL,
    BankAccountType nvarchar(50) NULL,
    BankBranchName nvarchar(200) NULL,
    BankNominalName nvarchar(200) NULL,
    BankPlace nvarchar(100) NULL,
    BankCFSCode nvarchar(50) NULL,
    BankDateofOpen nvarchar(20) NULL,
    BankATMNo nvarchar(50) NULL,
    BankNetbank nvarchar(100) NULL,
    BankWebsite nvarchar(200) NULL,
    BankRemarks nvarchar(250) NULL,
    DateOfJoin nvarchar(20) NULL,
    BookAmount nvarchar(50) NULL,
    Reference nvarchar(200) NULL,
    JoinFees nvarchar(50) NULL,
    DebitLimit nvarchar(50) NULL,
    CreditLimit nvarchar(50) NULL,
    AdmissionNo nvarchar(50) NULL,
    Profession nvarchar(100) NULL,
    EmployeeID nvarchar(50) NULL,
    Usertype nvarchar(20) NULL,
    Password nvarchar(100) NULL,
    Permission nvarchar(max) NULL,
    Image varbinary(max) NULL,
    ImageName nvarchar(250) NULL,
    ResumeName nvarchar(250) NULL,
    ResumeIMG varbinary(max) NULL,
    Proof1Name nvarchar(250) NULL,
    Proof1IMG varbinary(max) NULL,
    Proof2Name nvarchar(250) NULL,
    Proof2IMG varbinary(max) NULL,
    TaxRate decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    OpeningstockCredit decimal(18,3) NULL,
    OpeningstockDebit decimal(18,3) NULL,
    SalesCredit decimal(18,3) NULL,
    SalesDebit decimal(18,3) NULL,
    SalesReturnCredit decimal(18,3) NULL,
    SalesReturnDebit decimal(18,3) NULL,
    SalesorderCredit decimal(18,3) NULL,
    SalesorderDebit decimal(18,3) NULL,
    SalesperformaCredit decimal(18,3) NULL,
    SalesperformaDebit decimal(18,3) NULL,
    DeliverynoteCredit decimal(18,3) NULL,
    DeliverynoteDebit decimal(18,3) NULL,
    PurchaseCredit decimal(18,3) NULL,
    PurchaseDebit decimal(18,3) NULL,
    PurchaseReturnCredit decimal(18,3) NULL,
    PurchaseReturnDebit decimal(18,3) NULL,
    PurchaseorderCredit decimal(18,3) NULL,
    PurchaseorderDebit decimal(18,3) NULL,
    PurchaseperformaCredit decimal(18,3) NULL,
    PurchaseperformaDebit decimal(18,3) NULL,
    MaterialreceiptCredit decimal(18,3) NULL,
    MaterialreceiptDebit decimal(18,3) NULL,
    IndentEntryCredit decimal(18,3) NULL,
    IndentEntryDebit decimal(18,3) NULL,
    ExcessCredit decimal(18,3) NULL,
    ExcessDebit decimal(18,3) NULL,
    ShortagesCredit decimal(18,3) NULL,
    ShortagesDebit decimal(18,3) NULL,
    DamagedCredit decimal(18,3) NULL,
    DamagedDebit decimal(18,3) NULL,
    PhysicalstockCredit decimal(18,3) NULL,
    PhysicalstockDebit decimal(18,3) NULL,
    ExpiredstockCredit decimal(18,3) NULL,
    ExpiredstockDebit decimal(18,3) NULL,
    ProductionCredit decimal(18,3) NULL,
    ProductionDebit decimal(18,3) NULL,
    InternalConsumptionCredit decimal(18,3) NULL,
    InternalConsumptionDebit decimal(18,3) NULL,
    InternalTransferCredit decimal(18,3) NULL,
    InternalTransferDebit decimal(18,3) NULL,
    CashReceiptCredit decimal(18,3) NULL,
    CashReceiptDebit decimal(18,3) NULL,
    CashPaymentCredit decimal(18,3) NULL,
    CashPaymentDebit decimal(18,3) NULL,
    BankReceiptCredit decimal(18,3) NULL,
    BankReceiptDebit decimal(18,3) NULL,
    BankPaymentCredit decimal(18,3) NULL,
    BankPaymentDebit decimal(18,3) NULL,
    PDCReceiptCredit decimal(18,3) NULL,
    PDCReceiptDebit decimal(18,3) NULL,
    PDCPaymentCredit decimal(18,3) NULL,
    PDCPaymentDebit decimal(18,3) NULL,
    OpeningBalanceCredit decimal(18,3) NULL,
    OpeningBalanceDebit decimal(18,3) NULL,
    JournalEntryCredit decimal(18,3) NULL,
    JournalEntryDebit decimal(18,3) NULL,
    CreditNote decimal(18,3) NULL,
    DebitNote decimal(18,3) NULL,
    BillCredit decimal(18,3) NULL,
    BillDebit decimal(18,3) NULL,
    PointsCredit decimal(18,3) NULL,
    PointsDebit decimal(18,3) NULL,
    Salesman bigint NULL,
    Branch nvarchar(100) NULL,
    Division nvarchar(100) NULL,
    Location nvarchar(100) NULL,
    Project nvarchar(100) NULL,
    Company bigint NULL,
    Systemname nvarchar(100) NULL,
    Username bigint NULL,
    Subgroup nvarchar(100) NULL,
    Maingroup nvarchar(100) NULL,
    DEFAULTPREFIX nvarchar(20) NULL,
    STATUS int NULL,
    PRICETYPE nvarchar(50) NULL,
    DISCOUNTRATE decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    PriceList nvarchar(50) NULL,
    OPENINGPOINTS decimal(18,3) NULL,
    Duedays bigint NULL,
    POINTSVALUE decimal(15,2) NULL,
    BasicSalary decimal(18,3) NULL,
    Dateofreleave nvarchar(20) NULL,
    PointsID nvarchar(20) NULL,
    Jobtime1 datetime NULL,
    Jobtime2 datetime NULL,
    Jobtime3 datetime NULL,
    Jobtime4 datetime NULL,
    Bata bigint NULL,
    Online_ID nvarchar(50) NULL
)
GO

CREATE TABLE dbo.Master_Unit(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(50) NULL
)
GO

CREATE TABLE dbo.Master_Product(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(200) NOT NULL DEFAULT N'',
    ShortName nvarchar(100) NULL,
    Parent nvarchar(200) NULL,
    Root nvarchar(50) NULL,
    IsGroup int NULL,
    Description nvarchar(250) NULL,
    BarCode nvarchar(50) NULL,
    Batch int NULL,
    Quantity decimal(18,3) NULL,
    PurchaseRate decimal(18,3) NULL,
    SalesRate decimal(18,3) NULL,
    MRP decimal(18,3) NULL,
    InclRate int NULL,
    Supplier bigint NULL,
    Tax bigint NULL,
    DefaultUnit bigint NULL,
    Status int NULL
)
GO

CREATE TABLE dbo.Master_BatchList(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Product bigint NULL,
    BatchNo nvarchar(50) NULL,
    Quantity decimal(18,3) NULL,
    PurchaseRate decimal(18,3) NULL,
    SalesRate decimal(18,3) NULL,
    Salesrate1 decimal(18,3) NULL,
    MRP decimal(18,3) NULL,
    StopSales bigint NULL,
    BatchDate date NULL
)
GO

CREATE TABLE dbo.Master_PriceList(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ProductName bigint NULL,
    Unit bigint NULL,
    PurchaseRate decimal(18,3) NULL,
    Salesrate decimal(18,3) NULL,
    Salesrate1 decimal(18,3) NULL,
    Salesrate2 decimal(18,3) NULL,
    Salesrate3 decimal(18,3) NULL,
    MRPRate decimal(18,3) NULL
)
GO

CREATE TABLE dbo.General_Settings(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Description nvarchar(100) NOT NULL,
    Value1 nvarchar(max) NULL,
    Value2 nvarchar(max) NULL,
    Value3 nvarchar(max) NULL,
    Value4 nvarchar(max) NULL
)
GO

-- Update_Database inserts menu rows without a column list, by position: keep these five
-- columns, in this order, and no others.
CREATE TABLE dbo.Menu_Settings(
    ReportID nvarchar(50) NOT NULL,
    ReportName nvarchar(100) NULL,
    HeaderText nvarchar(100) NULL,
    Click int NULL,
    Visiblity int NULL
)
GO

CREATE TABLE dbo.Settings_Smssettings(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(100) NULL,
    Form nvarchar(100) NULL,
    Subform nvarchar(100) NULL,
    Action nvarchar(50) NULL,
    Message nvarchar(max) NULL,
    Sender nvarchar(100) NULL,
    Receiver nvarchar(max) NULL,
    Url nvarchar(max) NULL,
    Condition nvarchar(max) NULL,
    Status int NULL
)
GO

CREATE TABLE dbo.GridAdjustment(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    GridName nvarchar(100) NULL,
    Field nvarchar(100) NULL,
    Width int NULL,
    LabelName nvarchar(100) NULL,
    Visiblity bit NULL,
    Display_at int NULL,
    Skipit bit NULL
)
GO

CREATE TABLE dbo.CUI_Page_Settings(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    BillName nvarchar(100) NULL,
    BillFor nvarchar(100) NULL,
    SetDefault int NULL,
    copy int NULL,
    printtype nvarchar(50) NULL,
    Status int NULL,
    Printer nvarchar(100) NULL,
    Width int NULL,
    HeaderQuery nvarchar(max) NULL,
    BodyQuery nvarchar(max) NULL
)
GO

CREATE TABLE dbo.GUI_Page_Settings(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    BillName nvarchar(100) NULL,
    BillFor nvarchar(100) NULL,
    SetDefault int NULL,
    copy int NULL,
    printtype nvarchar(50) NULL,
    Status int NULL,
    Printer nvarchar(100) NULL,
    HeaderQuery nvarchar(max) NULL,
    BodyQuery nvarchar(max) NULL
)
GO

CREATE TABLE dbo.Report_ConfigReport(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ReportName nvarchar(100) NULL
)
GO

CREATE TABLE dbo.DayCash_Clear(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Date date NULL,
    Username bigint NULL
)
GO

-- Cash vouchers (bill clear writes them). Update_Database adds Cash_Header.POSTDATE and
-- Cash_Body.Discount.
CREATE TABLE dbo.Cash_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Date date NULL,
    Type nvarchar(50) NULL,
    VNo nvarchar(50) NULL,
    Account bigint NULL,
    Contra bigint NULL,
    AccountType int NULL,
    NetAmount decimal(18,3) NULL,
    Remarks nvarchar(250) NULL,
    Username bigint NULL,
    Company int NULL
)
GO

CREATE TABLE dbo.Cash_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Type nvarchar(50) NULL,
    TowardsVNo nvarchar(50) NULL,
    Account bigint NULL,
    Contra bigint NULL,
    Amount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL,
    Comment1 nvarchar(250) NULL,
    Comment2 nvarchar(250) NULL,
    Comment3 nvarchar(250) NULL,
    Billingtime datetime NULL,
    Username bigint NULL,
    ChequeNo nvarchar(50) NULL,
    GoldGain decimal(15,3) NULL,
    ChitReceiptID bigint NULL,
    ChitGroupID bigint NULL,
    ChitMemberID bigint NULL
)
GO

-- Voucher headers. Party = Account; InvoiceValue is the bill's value (Balancevoucher reads it).
CREATE TABLE dbo.Sales_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    Doctor bigint NULL,
    InvoiceValue decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    Tax decimal(18,3) NULL,
    Remarks5 nvarchar(200) NULL,
    POINTSVALUE decimal(15,2) NULL,
    POINTS decimal(15,2) NULL
)
GO

CREATE TABLE dbo.SalesReturn_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    InvoiceValue decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    Tax decimal(18,3) NULL,
    Remarks5 nvarchar(200) NULL,
    POINTSVALUE decimal(15,2) NULL,
    POINTS decimal(15,2) NULL
)
GO

CREATE TABLE dbo.SalesOrder_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    InvoiceValue decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    Tax decimal(18,3) NULL,
    Remarks5 nvarchar(200) NULL,
    POINTSVALUE decimal(15,2) NULL,
    POINTS decimal(15,2) NULL
)
GO

CREATE TABLE dbo.SalesPerforma_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    InvoiceValue decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    Tax decimal(18,3) NULL,
    Remarks5 nvarchar(200) NULL,
    POINTSVALUE decimal(15,2) NULL,
    POINTS decimal(15,2) NULL
)
GO

CREATE TABLE dbo.InternalConsumption_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    InvoiceValue decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    Tax decimal(18,3) NULL,
    Remarks5 nvarchar(200) NULL,
    POINTSVALUE decimal(15,2) NULL,
    POINTS decimal(15,2) NULL
)
GO

CREATE TABLE dbo.Hold_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    InvoiceValue decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    Tax decimal(18,3) NULL,
    Remarks5 nvarchar(200) NULL,
    POINTSVALUE decimal(15,2) NULL,
    POINTS decimal(15,2) NULL
)
GO

CREATE TABLE dbo.Edit_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    InvoiceValue decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    Tax decimal(18,3) NULL,
    Remarks5 nvarchar(200) NULL
)
GO

-- RefDate is text: bill clear concatenates it into a string without CONVERT.
CREATE TABLE dbo.Purchase_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    InvoiceValue decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    Tax decimal(18,3) NULL,
    Remarks5 nvarchar(200) NULL,
    RefDate nvarchar(20) NULL,
    RefVNo nvarchar(50) NULL,
    EstimateValue decimal(18,3) NULL
)
GO

CREATE TABLE dbo.PurchaseReturn_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    InvoiceValue decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    Discount decimal(18,3) NULL,
    Tax decimal(18,3) NULL,
    Remarks5 nvarchar(200) NULL
)
GO

-- Damaged_Header.TowardsVNo = 'Cleared' once the return is settled.
CREATE TABLE dbo.Damaged_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL,
    Account bigint NULL,
    TowardsVNo nvarchar(50) NULL
)
GO

CREATE TABLE dbo.Production_Header(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Date date NULL
)
GO

-- Voucher bodies, one line per product. Update_Database adds computed SGST and
-- GROSSLESSDISCOUNT from TaxAmount, Gross and DiscountAmount, and many rate columns.
CREATE TABLE dbo.Sales_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.SalesReturn_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.SalesOrder_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.SalesPerforma_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.InternalConsumption_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.Hold_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.Edit_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.Deliverynote_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.Purchase_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL,
    CessRate decimal(15,4) NULL
)
GO

CREATE TABLE dbo.PurchaseReturn_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL,
    CessRate decimal(15,4) NULL
)
GO

CREATE TABLE dbo.PurchaseOrder_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL,
    CessRate decimal(15,4) NULL,
    CessAmount decimal(15,4) NULL
)
GO

CREATE TABLE dbo.PurchasePerforma_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL,
    CessRate decimal(15,4) NULL,
    CessAmount decimal(15,4) NULL
)
GO

CREATE TABLE dbo.Openingstock_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL,
    CessRate decimal(15,4) NULL,
    CessAmount decimal(15,4) NULL
)
GO

CREATE TABLE dbo.Physicalstock_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.Damaged_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.Materialreceipt_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL,
    Gross decimal(18,3) NULL,
    DiscountAmount decimal(18,3) NULL,
    TaxAmount decimal(18,3) NULL,
    NetAmount decimal(18,3) NULL
)
GO

CREATE TABLE dbo.RawMaterial_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Product bigint NULL,
    Quantity decimal(18,3) NULL,
    UnitQty decimal(18,3) NULL
)
GO

-- Net charges (old gold / chit deductions) of a voucher. Update_Database adds Product and
-- ChitmemberID with their foreign keys.
CREATE TABLE dbo.Netcharges_Body(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VNo nvarchar(50) NULL,
    Type nvarchar(20) NULL,
    Account bigint NULL,
    Amount decimal(18,3) NULL,
    Weight decimal(18,3) NULL,
    Waste decimal(18,3) NULL,
    Rate decimal(18,3) NULL,
    Round decimal(18,3) NULL,
    Remarks5 nvarchar(250) NULL,
    Remarks6 nvarchar(250) NULL
)
GO

-- Chit groups, as Update_Database's chit step creates them (its types kept), with the
-- columns frmGROUP.ChitGenerate writes added to Chitreceipt, and ChitPayment, which nothing
-- else creates.
CREATE TABLE dbo.Chitgroup(
    ID bigint IDENTITY(1,1) NOT NULL,
    Name nvarchar(50) NOT NULL,
    Type nvarchar(50) NOT NULL,
    Due bigint NULL,
    Months bigint NULL,
    Amount bigint NULL,
    Status int NULL,
    Date date NULL,
    Time nvarchar(10) NULL,
    NASNo bigint NULL,
    NAID bigint NULL,
    Days bigint NULL,
    Rate bigint NULL,
    Total bigint NULL,
    CONSTRAINT PK_Chitgroup PRIMARY KEY CLUSTERED (ID ASC)
)
GO

CREATE TABLE dbo.Chitmembers(
    ID bigint IDENTITY(1,1) NOT NULL,
    ChitGroup bigint NULL,
    AccountID bigint NULL,
    SNo bigint NULL,
    Date date NULL,
    CONSTRAINT PK_Chitmembers PRIMARY KEY CLUSTERED (ID ASC),
    CONSTRAINT FK_Chitmembers_Chitgroup FOREIGN KEY (ChitGroup) REFERENCES dbo.Chitgroup (ID),
    CONSTRAINT FK_Chitmembers_Customer FOREIGN KEY (AccountID) REFERENCES dbo.Master_Account (ID)
)
GO

CREATE TABLE dbo.ChitPayment(
    ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(100) NULL,
    SNo bigint NULL,
    ChitGroup bigint NULL,
    ChitValue bigint NULL,
    Due bigint NULL,
    Discount bigint NULL,
    NetPay bigint NULL,
    Com bigint NULL,
    Casor bigint NULL,
    ActionDate date NULL,
    ActionTime nvarchar(10) NULL
)
GO

CREATE TABLE dbo.Chitreceipt(
    ID bigint IDENTITY(1,1) NOT NULL,
    Name nvarchar(100) NULL,
    SNo bigint NULL,
    ChitSNo bigint NULL,
    ChitMemberID bigint NULL,
    ChitGroup bigint NULL,
    ChitValue bigint NULL,
    AccountID bigint NULL,
    Due bigint NULL,
    NetPay bigint NULL,
    PaymentDate date NULL,
    Date date NULL,
    Paid bigint NULL,
    Balance AS (Due - ISNULL(Paid, 0)),
    GoldGain decimal(18,3) NULL,
    ChitPaymentID bigint NULL,
    Discount bigint NULL,
    Com bigint NULL,
    Casor bigint NULL,
    Payment bigint NULL,
    ActionDate date NULL,
    ActionTime nvarchar(10) NULL,
    CONSTRAINT PK_Chitreceipt PRIMARY KEY CLUSTERED (ID ASC),
    CONSTRAINT FK_Chitreceipt_Chitmembers FOREIGN KEY (ChitMemberID) REFERENCES dbo.Chitmembers (ID),
    CONSTRAINT FK_Chitreceipt_Chitreceipt FOREIGN KEY (ChitGroup) REFERENCES dbo.Chitgroup (ID)
)
GO

-- The number in a voucher number or name: every character that is not a digit is dropped,
-- e.g. 'BC-0012' gives 12. No digits (or '') gives 0, NULL gives NULL. Callers compare it
-- BETWEEN two numbers and take MAX(...)+1, so it returns a number, not text.
CREATE FUNCTION dbo.removechar(@str nvarchar(max))
RETURNS bigint
AS
BEGIN
    WHILE PATINDEX('%[^0-9]%', @str) > 0
        SET @str = STUFF(@str, PATINDEX('%[^0-9]%', @str), 1, '')
    RETURN CAST(CASE WHEN @str = '' THEN '0' ELSE @str END AS bigint)
END
GO

-- The first user, to log in and change the password. Passwords are kept in upper case:
-- the admin check in bill clear compares Password with the typed text upper-cased.
INSERT INTO dbo.Master_User (UserName, Password, UserType, Status) VALUES (N'ADMIN', N'ADMIN', N'ADMIN', 1)
GO

-- Points customers are numbered (Accounts > Points customer locks the name, their number).
INSERT INTO dbo.General_Settings (Description, Value1) VALUES (N'AUTO_POINTS_CUSTOMERID', N'1')
GO

-- Master_Company comes last: the start takes a database that has it as already set up.
CREATE TABLE dbo.Master_Company(
    ID int NOT NULL PRIMARY KEY,
    Name nvarchar(200) NULL,
    Enddate date NULL
)
GO

-- ===== Print layouts =====
-- A layout row says what its voucher prints: HeaderQuery (one "name : value" line per column)
-- and BodyQuery (a table of its rows), both taking the voucher number as @VNo. Printer is a
-- printer name or Printer1-5 (General_Class.Get_Printer); NULL prints on the default printer.
-- Width is the line width in characters of a text (CUI) layout.
-- One default layout for each BillFor the program prints.
-- The hotel slips print the room type's name (Master_Room.Type is its Master_Product ID); the
-- bill prints the rate a line's Amount is computed on: GRate on a GST bill, else Rate.
INSERT INTO dbo.GUI_Page_Settings (BillName, BillFor, SetDefault, copy, printtype, Status, HeaderQuery, BodyQuery) VALUES
(N'HOTEL BOOKING', N'HOTELBOOK', 1, 1, N'print', 1,
 N'SELECT H.VNo AS [Booking No], CONVERT(nvarchar(10), H.Date, 103) AS [Date], A.Name AS Guest, A.Phone1 AS Phone, H.Adult AS Adults, H.Child AS Children, H.Advance FROM HotelBooking_Body H LEFT JOIN Master_Account A ON A.ID = H.AccountID WHERE H.ID = @VNo',
 N'SELECT M.RoomNo AS Room, P.Name AS Type, R.Days, R.Rate FROM HotelRoomBooking_Body R LEFT JOIN Master_Room M ON M.ID = R.RoomNo LEFT JOIN Master_Product P ON P.ID = M.Type WHERE R.VNo = @VNo'),
(N'HOTEL CHECK IN', N'HOTELCHECKIN', 1, 1, N'print', 1,
 N'SELECT H.VNo AS [Booking No], A.Name AS Guest, A.Phone1 AS Phone, CONVERT(nvarchar(20), H.CheckInTime, 120) AS [Check In], H.Adult AS Adults, H.Child AS Children, H.Advance FROM HotelBooking_Body H LEFT JOIN Master_Account A ON A.ID = H.AccountID WHERE H.ID = @VNo',
 N'SELECT M.RoomNo AS Room, P.Name AS Type, R.Days, R.Rate FROM HotelRoomBooking_Body R LEFT JOIN Master_Room M ON M.ID = R.RoomNo LEFT JOIN Master_Product P ON P.ID = M.Type WHERE R.VNo = @VNo'),
(N'HOTEL BILL', N'HOTELCHECKOUT', 1, 1, N'print', 1,
 N'SELECT H.G_VNo AS [Invoice No], H.VNo AS [Booking No], A.Name AS Guest, CONVERT(nvarchar(20), H.CheckInTime, 120) AS [Check In], CONVERT(nvarchar(20), H.CheckoutTime, 120) AS [Check Out], H.Expenses, H.Advance, H.NetAmount AS [Net Amount], H.Balance FROM HotelBooking_Body H LEFT JOIN Master_Account A ON A.ID = H.AccountID WHERE H.ID = @VNo',
 N'SELECT M.RoomNo AS Room, R.Days, CASE WHEN H.GSTBill = 1 THEN R.Grate ELSE R.Rate END AS Rate, R.Gst, R.Amount FROM HotelRoomBooking_Body R JOIN HotelBooking_Body H ON H.ID = R.VNo LEFT JOIN Master_Room M ON M.ID = R.RoomNo WHERE R.VNo = @VNo'),
(N'SALES BILL A4', N'SALES', 0, 1, N'print', 1,
 N'SELECT H.VNo AS [Bill No], CONVERT(nvarchar(10), H.Date, 103) AS [Date], A.Name AS Customer, H.InvoiceValue AS [Bill Amount] FROM Sales_Header H LEFT JOIN Master_Account A ON A.ID = H.Account WHERE H.VNo = @VNo',
 N'SELECT P.Name AS Item, B.Quantity AS Qty, B.TaxAmount AS Tax, B.NetAmount AS Amount FROM Sales_Body B LEFT JOIN Master_Product P ON P.ID = B.Product WHERE B.VNo = @VNo ORDER BY B.ID')
GO
INSERT INTO dbo.CUI_Page_Settings (BillName, BillFor, SetDefault, copy, printtype, Status, Width, HeaderQuery, BodyQuery) VALUES
(N'SALES BILL', N'SALES', 1, 1, N'print', 1, 40,
 N'SELECT H.VNo AS [Bill No], CONVERT(nvarchar(10), H.Date, 103) AS [Date], A.Name AS Customer, H.InvoiceValue AS [Bill Amount] FROM Sales_Header H LEFT JOIN Master_Account A ON A.ID = H.Account WHERE H.VNo = @VNo',
 N'SELECT P.Name AS Item, B.Quantity AS Qty, B.NetAmount AS Amount FROM Sales_Body B LEFT JOIN Master_Product P ON P.ID = B.Product WHERE B.VNo = @VNo ORDER BY B.ID'),
(N'CASH VOUCHER', N'CASH', 1, 1, N'print', 1, 48,
 N'SELECT H.VNo AS [Voucher No], CONVERT(nvarchar(10), H.Date, 103) AS [Date], A.Name AS Account, C.Name AS Cash, H.NetAmount AS Amount FROM Cash_Header H LEFT JOIN Master_Account A ON A.ID = H.Account LEFT JOIN Master_Account C ON C.ID = H.Contra WHERE H.VNo = @VNo',
 N'SELECT TowardsVNo AS [Bill No], Comment3 AS Mode, Comment1 AS Remarks, NetAmount AS Amount FROM Cash_Body WHERE VNo = @VNo ORDER BY ID'),
(N'ORDER FORM', N'ORDERFORM', 1, 1, N'print', 1, 48,
 N'SELECT Name AS Supplier, Phone1 AS Phone, CONVERT(nvarchar(10), GETDATE(), 103) AS [Date] FROM Master_Account WHERE ID = @VNo',
 N'SELECT Name AS Item, Unit, OrderQty AS Qty FROM Master_Product WHERE Supplier = @VNo AND IsGroup = 0 AND ISNULL(OrderQty, 0) > 0 ORDER BY Parent, Name'),
(N'PRODUCT GROUP', N'PRODUCTGROUPPRINT', 1, 1, N'print', 1, 48,
 N'SELECT @VNo AS [Group]',
 N'SELECT Name AS Item, Quantity AS Stock, MRP FROM Master_Product WHERE Parent = @VNo AND IsGroup = 0 ORDER BY Name'),
(N'LABEL 4 INCH', N'LABEL4INCH', 1, 1, N'print', 1, 40, NULL,
 N'SELECT P.Name AS Item, B.BatchNo AS Batch, B.MRP FROM Master_BatchList B JOIN Master_Product P ON P.ID = B.Product WHERE ISNULL(P.PrintLabel, 0) = 1 AND ISNULL(B.StopSales, 0) = 0 ORDER BY P.Name'),
(N'LABEL 5 INCH', N'LABEL5INCH', 1, 1, N'print', 1, 50, NULL,
 N'SELECT P.Name AS Item, B.BatchNo AS Batch, B.MRP, B.SalesRate AS Rate FROM Master_BatchList B JOIN Master_Product P ON P.ID = B.Product WHERE ISNULL(P.PrintLabel, 0) = 1 AND ISNULL(B.StopSales, 0) = 0 ORDER BY P.Name'),
(N'LABEL 8 INCH', N'LABEL8INCH', 1, 1, N'print', 1, 80, NULL,
 N'SELECT P.Name AS Item, P.BarCode AS Barcode, B.BatchNo AS Batch, B.MRP, B.SalesRate AS Rate FROM Master_BatchList B JOIN Master_Product P ON P.ID = B.Product WHERE ISNULL(P.PrintLabel, 0) = 1 AND ISNULL(B.StopSales, 0) = 0 ORDER BY P.Name')
GO
-- ===== end of print layouts =====

-- The company row the start reads (CompanyName.Tag = its ID; Update_Database reads id=1).
INSERT INTO dbo.Master_Company (ID, Name, Enddate) VALUES (1, N'COMPANY', NULL)
GO
