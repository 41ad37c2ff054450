-- Company database for Belmevel (and the e-invoice uploader ProjectLorneTo).
-- Run once against an empty database; batches are separated by GO lines.
-- Sections: 1 tables the programs use  2 work tables  3 views and procedures  4 rows needed before first use.
-- New codes are taken as max(code)+1 by the programs, so no table has an IDENTITY column.
-- Numbers default to 0 and most texts to '' where the programs insert a row without them and
-- later read them back as typed values.

---------------------------------------------------------------------------------------------------
-- 1. Tables
---------------------------------------------------------------------------------------------------

-- Company settings: exactly one row, read with "select * from control".
CREATE TABLE Control (
    Compname1       nvarchar(100)  NOT NULL DEFAULT '',
    Address         nvarchar(250)  NULL DEFAULT '',
    Address1        nvarchar(250)  NULL DEFAULT '',
    Tel             nvarchar(100)  NULL DEFAULT '',
    Email           nvarchar(250)  NULL DEFAULT '',
    GSTNo           nvarchar(50)   NOT NULL DEFAULT '',
    CINNo           nvarchar(50)   NULL DEFAULT '',
    HSNCode         nvarchar(20)   NOT NULL DEFAULT '',
    FinYear         int            NOT NULL,
    FyearFrom       datetime       NOT NULL,
    FyearTo         datetime       NOT NULL,
    SaleLock        datetime       NOT NULL,
    PurchaseLock    datetime       NOT NULL,
    MiscTrnLock     datetime       NOT NULL,
    CashLock        datetime       NOT NULL,
    BankLock        datetime       NOT NULL,
    CurrDate        datetime       NOT NULL,
    NextCompactDate datetime       NULL,
    DefaultBank     int            NOT NULL DEFAULT 0,
    BackupDrive     nvarchar(10)   NOT NULL DEFAULT '',
    EsBackup        nvarchar(250)  NOT NULL DEFAULT '',
    PrintedInv      nvarchar(250)  NULL DEFAULT '',
    PrntDest        int            NOT NULL DEFAULT 0,
    EmailOutlook    nvarchar(1)    NOT NULL DEFAULT 'N',
    eMailCount      int            NOT NULL DEFAULT 0,
    SmsAPI1         nvarchar(500)  NOT NULL DEFAULT '',
    SmsAPI2         nvarchar(500)  NOT NULL DEFAULT '',
    SmsAPI3         nvarchar(500)  NOT NULL DEFAULT '',
    CGSTPer         decimal(18,2)  NOT NULL DEFAULT 0,
    SGSTPer         decimal(18,2)  NOT NULL DEFAULT 0,
    IGSTPer         decimal(18,2)  NOT NULL DEFAULT 0,
    MinWage         decimal(18,2)  NOT NULL DEFAULT 0,
    PFPer           decimal(18,2)  NOT NULL DEFAULT 0,
    ESIPer          decimal(18,2)  NOT NULL DEFAULT 0,
    CompPFPer       decimal(18,2)  NOT NULL DEFAULT 0,
    CompESIPer      decimal(18,2)  NOT NULL DEFAULT 0,
    MaxBasicPF      decimal(18,2)  NOT NULL DEFAULT 0,
    ESILimit        decimal(18,2)  NOT NULL DEFAULT 0,
    SalaryExempt    int            NOT NULL DEFAULT 0,
    TDSonSalary     decimal(18,2)  NOT NULL DEFAULT 0,
    Version         decimal(18,2)  NOT NULL,
    AppVersion      decimal(18,2)  NULL DEFAULT 0
)
GO

-- Program users. Pwd holds EncryptDecrypt's output; codes below 4 are system accounts.
CREATE TABLE UserMaster (
    UserName        nvarchar(50)   NULL,
    Pwd             nvarchar(50)   NULL,
    Code            int            NULL
)
GO

-- Machines allowed to run the program for non-MASTER users (CheckMacID). Left empty.
CREATE TABLE MacIDMaster (
    Code            int            NULL,
    MacName         nvarchar(30)   NULL,
    MacID           nvarchar(30)   NULL
)
GO

-- Ledger master: customers (CL), suppliers (SL), general ledgers (GL), personal (PA), purchase (PU)
-- and sale (SA) accounts, keyed by (slcd, code). Staff are GL ledgers with gltype 'S'.
CREATE TABLE Acm (
    code            int            NULL,
    slcd            nvarchar(5)    NULL DEFAULT '',
    altercode       nvarchar(20)   NULL DEFAULT '',
    name            nvarchar(100)  NULL DEFAULT '',
    trimname        nvarchar(100)  NULL DEFAULT '',
    abrvname        nvarchar(100)  NULL DEFAULT '',
    aliasname       nvarchar(100)  NULL DEFAULT '',
    groupname       nvarchar(100)  NULL DEFAULT '',
    status          nvarchar(10)   NULL DEFAULT '',
    sysrec          nvarchar(10)   NULL DEFAULT '',
    gltype          nvarchar(2)    NULL DEFAULT '',
    type            nvarchar(20)   NULL DEFAULT '',
    groupcode       int            NULL DEFAULT 0,
    rootcode        int            NULL DEFAULT 0,
    cunit           int            NULL DEFAULT 0,
    addons          int            NULL DEFAULT 0,
    area            int            NULL DEFAULT 0,
    city            int            NULL DEFAULT 0,
    state           int            NULL DEFAULT 0,
    sman            int            NULL DEFAULT 0,
    dealer          int            NULL DEFAULT 0,
    package         int            NULL DEFAULT 0,
    -- balances
    abop            decimal(18,2)  NULL DEFAULT 0,
    dc              nvarchar(1)    NULL DEFAULT 'D',
    tempabop        decimal(18,2)  NULL DEFAULT 0,
    tempdc          nvarchar(1)    NULL DEFAULT '',
    closingbal      decimal(18,2)  NULL DEFAULT 0,
    groupclbal      decimal(18,2)  NULL DEFAULT 0,
    -- address and contact
    address         nvarchar(250)  NULL DEFAULT '',
    address1        nvarchar(250)  NULL DEFAULT '',
    address2        nvarchar(250)  NULL DEFAULT '',
    trimadd1        nvarchar(250)  NULL DEFAULT '',
    trimadd2        nvarchar(250)  NULL DEFAULT '',
    trimadd3        nvarchar(250)  NULL DEFAULT '',
    invname         nvarchar(100)  NULL DEFAULT '',
    invaddress      nvarchar(250)  NULL DEFAULT '',
    invaddress1     nvarchar(250)  NULL DEFAULT '',
    invaddress2     nvarchar(250)  NULL DEFAULT '',
    invinmain       nvarchar(1)    NULL DEFAULT '',
    telephone       nvarchar(100)  NULL DEFAULT '',
    telephone1      nvarchar(100)  NULL DEFAULT '',
    mobile          nvarchar(50)   NULL DEFAULT '',
    email           nvarchar(250)  NULL DEFAULT '',
    fax             nvarchar(50)   NULL DEFAULT '',
    pincode         nvarchar(10)   NULL DEFAULT '',
    tin             nvarchar(50)   NULL DEFAULT '',
    gstno           nvarchar(50)   NULL DEFAULT '',
    nogstin         nvarchar(1)    NULL DEFAULT '',
    einvbilling     nvarchar(1)    NULL DEFAULT '',
    staticid        nvarchar(100)  NULL DEFAULT '',
    staticip        nvarchar(100)  NULL DEFAULT '',
    reference       nvarchar(250)  NULL DEFAULT '',
    -- service and commercial
    regdate         datetime       NULL,
    regamount       decimal(18,2)  NULL DEFAULT 0,
    amcdate         datetime       NULL,
    amcamount       decimal(18,2)  NULL DEFAULT 0,
    amcqty          int            NULL DEFAULT 0,
    basicamc        decimal(18,2)  NULL DEFAULT 0,
    nodeamc         decimal(18,2)  NULL DEFAULT 0,
    cccharges       decimal(18,2)  NULL DEFAULT 0,
    creditcard      nvarchar(50)   NULL DEFAULT '',
    sql             nvarchar(1)    NULL DEFAULT '',
    sqlversion      nvarchar(50)   NULL DEFAULT '',
    maxuser         nvarchar(10)   NULL DEFAULT '',
    multiuser       nvarchar(10)   NULL DEFAULT '',
    lockautogen     nvarchar(1)    NULL DEFAULT '',
    -- subscription year of each app service (negative until paid; frmReceipt makes it positive)
    pcappyear       int            NULL DEFAULT 0,
    ordappyear      int            NULL DEFAULT 0,
    websnsyear      int            NULL DEFAULT 0,
    ordwebyear      int            NULL DEFAULT 0,
    smanappyear     int            NULL DEFAULT 0,
    sca             nvarchar(1)    NULL DEFAULT '',
    mtag            nvarchar(10)   NULL DEFAULT '',
    srlupto         datetime       NULL,
    dataseptill     int            NULL,
    inactivedate    datetime       NULL,
    namechange      nvarchar(100)  NULL DEFAULT '',
    ncdate          datetime       NULL,
    remarks         nvarchar(250)  NULL DEFAULT '',
    remarksuser     nvarchar(250)  NULL DEFAULT '',
    remarksmsg      nvarchar(250)  NULL DEFAULT '',
    remarksdate     datetime       NULL,
    notebook        nvarchar(max)  NULL DEFAULT '',
    -- staff and payroll
    joindt          datetime       NULL,
    leavedt         datetime       NULL,
    appdt           datetime       NULL,
    dob             datetime       NULL,
    central         bit            NULL DEFAULT 0,
    basic           decimal(18,2)  NULL DEFAULT 0,
    conveyance      decimal(18,2)  NULL DEFAULT 0,
    deduction       decimal(18,2)  NULL DEFAULT 0,
    cca             decimal(18,2)  NULL DEFAULT 0,
    hra             decimal(18,2)  NULL DEFAULT 0,
    tds             decimal(18,2)  NULL DEFAULT 0,
    addonpf         decimal(18,2)  NULL DEFAULT 0,
    leaveopening    decimal(18,2)  NULL DEFAULT 0,
    convd           int            NULL DEFAULT 0,
    convm           int            NULL DEFAULT 0,
    chqcleartype    int            NULL DEFAULT 0,
    pf              nvarchar(1)    NULL DEFAULT '',
    esi             nvarchar(1)    NULL DEFAULT '',
    esino           nvarchar(50)   NULL DEFAULT '',
    epfno           nvarchar(50)   NULL DEFAULT '',
    bank            nvarchar(100)  NULL DEFAULT '',
    branch          nvarchar(100)  NULL DEFAULT '',
    bankacno        nvarchar(50)   NULL DEFAULT '',
    aadhar          nvarchar(50)   NULL DEFAULT '',
    fathername      nvarchar(100)  NULL DEFAULT '',
    maritalstatus   nvarchar(20)   NULL DEFAULT '',
    gender          nvarchar(10)   NULL DEFAULT '',
    qualification   nvarchar(100)  NULL DEFAULT '',
    designation     nvarchar(250)  NULL DEFAULT '',
    weekendoff      nvarchar(20)   NULL DEFAULT ''
)
GO

-- Ledger postings. dc is 'Dr' or 'Cr'; cash 'Y' marks memo rows left out of the books.
CREATE TABLE Trn (
    vtype           nvarchar(5)    NULL,
    vno             int            NULL,
    vdt             datetime       NULL,
    slcd            nvarchar(5)    NULL,
    acno            int            NULL,
    amt             decimal(18,2)  NULL DEFAULT 0,
    dc              nvarchar(2)    NULL,
    narr            nvarchar(500)  NULL DEFAULT '',
    status          nvarchar(10)   NULL DEFAULT '',
    crslcd          nvarchar(5)    NULL DEFAULT '',
    cracno          int            NULL DEFAULT 0,
    cash            nvarchar(1)    NULL DEFAULT 'N',
    srlno           int            NULL DEFAULT 0,
    passdt          datetime       NULL
)
GO

-- Sale, receipt and payment vouchers. "insert into sale1 select * from zzTmpSR" copies rows
-- positionally through a SELECT INTO copy of this table.
CREATE TABLE Sale1 (
    vtype           nvarchar(5)    NULL,
    vno             int            NULL,
    vdt             datetime       NULL,
    slcd            nvarchar(5)    NULL,
    acno            int            NULL,
    qty             decimal(18,2)  NULL DEFAULT 0,
    rate            decimal(18,2)  NULL DEFAULT 0,
    amt             decimal(18,2)  NULL DEFAULT 0,
    lorc            nvarchar(1)    NULL DEFAULT '',
    taxper          decimal(18,2)  NULL DEFAULT 0,
    taxamt          decimal(18,2)  NULL DEFAULT 0,
    billamt         decimal(18,2)  NULL DEFAULT 0,
    amtrecd         decimal(18,2)  NULL DEFAULT 0,
    roffamt         decimal(18,2)  NULL DEFAULT 0,
    cgst            decimal(18,2)  NULL DEFAULT 0,
    sgst            decimal(18,2)  NULL DEFAULT 0,
    igst            decimal(18,2)  NULL DEFAULT 0,
    cgstamt         decimal(18,2)  NULL DEFAULT 0,
    sgstamt         decimal(18,2)  NULL DEFAULT 0,
    igstamt         decimal(18,2)  NULL DEFAULT 0,
    hsncode         nvarchar(20)   NULL DEFAULT '',
    taxretinv       nvarchar(1)    NULL DEFAULT '',
    narr1           nvarchar(250)  NULL DEFAULT '',
    narr2           nvarchar(250)  NULL DEFAULT '',
    narr3           nvarchar(250)  NULL DEFAULT '',
    narr4           nvarchar(250)  NULL DEFAULT '',
    narr5           nvarchar(250)  NULL DEFAULT '',
    narr6           nvarchar(250)  NULL DEFAULT '',
    narr7           nvarchar(250)  NULL DEFAULT '',
    narr8           nvarchar(250)  NULL DEFAULT '',
    narr9           nvarchar(250)  NULL DEFAULT '',
    narr10          nvarchar(250)  NULL DEFAULT '',
    perremarks      nvarchar(250)  NULL DEFAULT '',
    firsttrn        bit            NULL DEFAULT 0,
    status          nvarchar(20)   NULL DEFAULT '',
    sman            int            NULL DEFAULT 0,
    smancommper     decimal(18,2)  NULL DEFAULT 0,
    dealer          int            NULL DEFAULT 0,
    dealercommper   decimal(18,2)  NULL DEFAULT 0,
    invname         nvarchar(100)  NULL DEFAULT '',
    invaddress      nvarchar(250)  NULL DEFAULT '',
    invaddress1     nvarchar(250)  NULL DEFAULT '',
    invaddress2     nvarchar(250)  NULL DEFAULT '',
    gstvno          nvarchar(30)   NULL DEFAULT '',
    gstno           nvarchar(50)   NULL DEFAULT '',
    einvcount       int            NULL DEFAULT 0,
    noofuser        nvarchar(10)   NULL DEFAULT '',
    mode            nvarchar(10)   NULL DEFAULT '',
    chqno           nvarchar(50)   NULL DEFAULT '',
    chqdt           datetime       NULL,
    postdt          datetime       NULL,
    pisno           int            NULL DEFAULT 0,
    ptvtype         nvarchar(5)    NULL DEFAULT '',
    ptvno           int            NULL DEFAULT 0,
    ptvdt           datetime       NULL,
    refvno          int            NULL DEFAULT 0,
    refvdt          datetime       NULL,
    syncmark        nvarchar(5)    NULL DEFAULT ''
)
GO

-- Receipts set against bills: voucher (vtype, vno, vdt) pays bill (avtype, avno, avdt).
CREATE TABLE Adjustment (
    vtype           nvarchar(5)    NULL,
    vno             int            NULL,
    vdt             datetime       NULL,
    avtype          nvarchar(5)    NULL,
    avno            int            NULL,
    avdt            datetime       NULL,
    amt             decimal(18,2)  NULL DEFAULT 0,
    slcd            nvarchar(5)    NULL,
    acno            int            NULL,
    status          nvarchar(10)   NULL DEFAULT ''
)
GO

-- E-invoice upload results (written by the uploader, read by Belmevel).
CREATE TABLE EInvoice (
    Vtype           nvarchar(5)    NULL,
    Vno             int            NULL,
    Vdt             datetime       NULL,
    GSTVno          nvarchar(30)   NULL,
    Acno            int            NULL,
    GSTNo           nvarchar(50)   NULL,
    Name            nvarchar(100)  NULL,
    Amt             decimal(18,2)  NULL DEFAULT 0,
    Amt01           decimal(18,2)  NULL DEFAULT 0,
    Taxamt          decimal(18,2)  NULL DEFAULT 0,
    CgstAmt         decimal(18,2)  NULL DEFAULT 0,
    SgstAmt         decimal(18,2)  NULL DEFAULT 0,
    IgstAmt         decimal(18,2)  NULL DEFAULT 0,
    CessAmt         decimal(18,2)  NULL DEFAULT 0,
    Status          nvarchar(20)   NULL,
    UploadMsg       nvarchar(500)  NULL,
    AckNo           nvarchar(50)   NULL,
    AckDt           nvarchar(50)   NULL,
    Irn             nvarchar(100)  NULL,
    SignedInvoice   nvarchar(max)  NULL,
    SignedQRCode    nvarchar(max)  NULL,
    MachineName     nvarchar(100)  NULL
)
GO

-- Bills queued for e-invoice upload, per workstation (Sysip).
CREATE TABLE zzTmpUploadEINVOICE (
    Sysip           nvarchar(50)   NULL,
    vtyp            nvarchar(5)    NULL,
    vno             int            NULL,
    vdt             datetime       NULL,
    gstvno          nvarchar(30)   NULL,
    GSTNo           nvarchar(50)   NULL,
    code            int            NULL,
    PartyName       nvarchar(100)  NULL,
    amt             decimal(18,2)  NULL DEFAULT 0,
    amt01           decimal(18,2)  NULL DEFAULT 0,
    taxamt          decimal(18,2)  NULL DEFAULT 0,
    cgsttax         decimal(18,2)  NULL DEFAULT 0,
    SGSTTax         decimal(18,2)  NULL DEFAULT 0,
    igsttax         decimal(18,2)  NULL DEFAULT 0,
    gstcessamt      decimal(18,2)  NULL DEFAULT 0,
    uploadmsg       nvarchar(500)  NULL
)
GO

-- Account groups. Roots 1-6 have under = 0: 1 assets, 2 liabilities, 3 purchases and 4 sales
-- (trading account), 5 expenses and 6 incomes (profit and loss). Code -1 holds the net and -2 the
-- gross profit or loss. name stays NULL-able: the trial balance shows rows whose name is null.
CREATE TABLE GroupMst (
    code            int            NULL,
    name            nvarchar(100)  NULL,
    trimname        nvarchar(100)  NULL,
    under           int            NULL DEFAULT 0,
    status          nvarchar(10)   NULL,
    mlevel          int            NULL DEFAULT 0,
    leaf            nvarchar(1)    NULL DEFAULT '',
    grouporder      int            NULL DEFAULT 0,
    tempcode        int            NULL DEFAULT 0,
    balance         decimal(18,2)  NULL DEFAULT 0,
    debitcl         decimal(18,2)  NULL DEFAULT 0,
    creditcl        decimal(18,2)  NULL DEFAULT 0,
    debitop         decimal(18,2)  NULL DEFAULT 0,
    creditop        decimal(18,2)  NULL DEFAULT 0,
    debittrn        decimal(18,2)  NULL DEFAULT 0,
    credittrn       decimal(18,2)  NULL DEFAULT 0
)
GO

-- Customer contacts, services and e-invoice counts.
CREATE TABLE AcmContact (
    slcd            nvarchar(5)    NULL,
    acno            int            NULL,
    name            nvarchar(100)  NULL,
    degn            nvarchar(100)  NULL,
    mobile          bigint         NULL,
    division        nvarchar(100)  NULL,
    memail          nvarchar(250)  NULL,
    srlno           int            NULL
)
GO

CREATE TABLE AcmServices (
    acno            int            NULL,
    code            int            NULL,
    AMCAmt          decimal(18,2)  NULL DEFAULT 0,
    UserName        nvarchar(50)   NOT NULL DEFAULT ''
)
GO

-- YearlyFld names the Acm column a service updates.
CREATE TABLE Services (
    code            int            NULL,
    name            nvarchar(100)  NULL,
    YearlyFld       nvarchar(50)   NULL
)
GO

CREATE TABLE ServicesCount (
    acno            int            NULL,
    type            nvarchar(5)    NULL,
    tag             nvarchar(2)    NULL,
    yr              int            NULL,
    mth             int            NULL,
    cnt             int            NULL DEFAULT 0,
    vtype           nvarchar(5)    NULL,
    vdt             datetime       NULL,
    vno             int            NULL
)
GO

-- Masters. State codes run 1, 2, 3 ... in name order: forms use a state's code as its position in
-- a list that starts with "ALL".
CREATE TABLE Area (
    code            int            NULL,
    name            nvarchar(100)  NULL DEFAULT '',
    altercode       nvarchar(20)   NULL DEFAULT '',
    trimname        nvarchar(100)  NULL DEFAULT '',
    city            int            NULL DEFAULT 0,
    pin1            nvarchar(10)   NULL DEFAULT '',
    pin2            nvarchar(10)   NULL DEFAULT '',
    basicamc        decimal(18,2)  NULL DEFAULT 0,
    nodeamc         decimal(18,2)  NULL DEFAULT 0,
    mtag            nvarchar(10)   NULL DEFAULT '',
    status          nvarchar(10)   NULL DEFAULT ''
)
GO

CREATE TABLE City (
    code            int            NULL,
    name            nvarchar(100)  NULL DEFAULT '',
    altercode       nvarchar(20)   NULL DEFAULT '',
    trimname        nvarchar(100)  NULL DEFAULT '',
    status          nvarchar(10)   NULL DEFAULT '',
    state           int            NULL DEFAULT 0,
    mtag            nvarchar(10)   NULL DEFAULT ''
)
GO

-- altercode is the GST state code printed on invoices; statecode the short letter code.
CREATE TABLE State (
    code            int            NULL,
    name            nvarchar(100)  NULL DEFAULT '',
    altercode       nvarchar(10)   NULL DEFAULT '',
    trimname        nvarchar(100)  NULL DEFAULT '',
    statecode       nvarchar(10)   NULL DEFAULT ''
)
GO

CREATE TABLE Type (
    code            int            NULL,
    name            nvarchar(100)  NULL DEFAULT '',
    altercode       nvarchar(20)   NULL DEFAULT '',
    trimname        nvarchar(100)  NULL DEFAULT '',
    status          nvarchar(10)   NULL DEFAULT '',
    regamount       decimal(18,2)  NULL DEFAULT 0,
    amcamount       decimal(18,2)  NULL DEFAULT 0,
    sql             nvarchar(1)    NULL DEFAULT '',
    groupcode       int            NULL DEFAULT 0,
    mtag            nvarchar(10)   NULL DEFAULT ''
)
GO

-- Salesmen and dealers; day, month and year of birth and anniversary are kept apart.
CREATE TABLE SMan (
    code            int            NULL,
    name            nvarchar(100)  NULL DEFAULT '',
    altercode       nvarchar(20)   NULL DEFAULT '',
    trimname        nvarchar(100)  NULL DEFAULT '',
    status          nvarchar(10)   NULL DEFAULT '',
    acmcode         int            NULL DEFAULT 0,
    commision       decimal(18,2)  NULL DEFAULT 0,
    sqlcomm         decimal(18,2)  NULL DEFAULT 0,
    defdealer       int            NULL DEFAULT 0,
    notebook        nvarchar(max)  NULL DEFAULT '',
    mtag            nvarchar(10)   NULL DEFAULT '',
    address         nvarchar(250)  NULL DEFAULT '',
    address1        nvarchar(250)  NULL DEFAULT '',
    address2        nvarchar(250)  NULL DEFAULT '',
    phone           nvarchar(100)  NULL DEFAULT '',
    mobile          nvarchar(50)   NULL DEFAULT '',
    mobile1         nvarchar(50)   NULL DEFAULT '',
    email           nvarchar(250)  NULL DEFAULT '',
    designation     nvarchar(100)  NULL DEFAULT '',
    stafftype       nvarchar(20)   NULL DEFAULT '',
    tds             nvarchar(1)    NULL DEFAULT '',
    dob             int            NULL DEFAULT 0,
    mob             nvarchar(10)   NULL DEFAULT '',
    yob             nvarchar(10)   NULL DEFAULT '',
    doa             int            NULL DEFAULT 0,
    moa             nvarchar(10)   NULL DEFAULT '',
    yoa             nvarchar(10)   NULL DEFAULT ''
)
GO

CREATE TABLE Dealer (
    code            int            NULL,
    name            nvarchar(100)  NULL DEFAULT '',
    altercode       nvarchar(20)   NULL DEFAULT '',
    trimname        nvarchar(100)  NULL DEFAULT '',
    status          nvarchar(10)   NULL DEFAULT '',
    acmcode         int            NULL DEFAULT 0,
    commision       decimal(18,2)  NULL DEFAULT 0,
    commAMC         decimal(18,2)  NULL DEFAULT 0,
    sqlcomm         decimal(18,2)  NULL DEFAULT 0,
    defdealer       int            NULL DEFAULT 0,
    notebook        nvarchar(max)  NULL DEFAULT '',
    mtag            nvarchar(10)   NULL DEFAULT '',
    address         nvarchar(250)  NULL DEFAULT '',
    address1        nvarchar(250)  NULL DEFAULT '',
    address2        nvarchar(250)  NULL DEFAULT '',
    phone           nvarchar(100)  NULL DEFAULT '',
    mobile          nvarchar(50)   NULL DEFAULT '',
    mobile1         nvarchar(50)   NULL DEFAULT '',
    email           nvarchar(250)  NULL DEFAULT '',
    designation     nvarchar(100)  NULL DEFAULT '',
    stafftype       nvarchar(20)   NULL DEFAULT '',
    tds             nvarchar(1)    NULL DEFAULT '',
    dob             int            NULL DEFAULT 0,
    mob             nvarchar(10)   NULL DEFAULT '',
    yob             nvarchar(10)   NULL DEFAULT '',
    doa             int            NULL DEFAULT 0,
    moa             nvarchar(10)   NULL DEFAULT '',
    yoa             nvarchar(10)   NULL DEFAULT ''
)
GO

-- Personal directory and general reminders (slcd 'GR').
CREATE TABLE Pdir (
    slcd            nvarchar(5)    NULL,
    code            int            NULL,
    name            nvarchar(100)  NULL DEFAULT '',
    altercode       nvarchar(20)   NULL DEFAULT '',
    trimname        nvarchar(100)  NULL DEFAULT '',
    status          nvarchar(10)   NULL DEFAULT '',
    sydevik         nvarchar(100)  NULL DEFAULT '',
    addoff1         nvarchar(250)  NULL DEFAULT '',
    addoff2         nvarchar(250)  NULL DEFAULT '',
    addoff3         nvarchar(250)  NULL DEFAULT '',
    mobile          nvarchar(50)   NULL DEFAULT '',
    mobile1         nvarchar(50)   NULL DEFAULT '',
    mobile2         nvarchar(50)   NULL DEFAULT '',
    email           nvarchar(250)  NULL DEFAULT '',
    contact         nvarchar(100)  NULL DEFAULT '',
    contact1        nvarchar(100)  NULL DEFAULT '',
    contact2        nvarchar(100)  NULL DEFAULT '',
    sname           nvarchar(100)  NULL DEFAULT '',
    cname1          nvarchar(100)  NULL DEFAULT '',
    cname2          nvarchar(100)  NULL DEFAULT '',
    bday            datetime       NULL,
    aday            datetime       NULL,
    sbday           datetime       NULL,
    c1bday          datetime       NULL,
    c2bday          datetime       NULL,
    mdate           date           NULL,
    minterval       int            NULL DEFAULT 0,
    notebook        nvarchar(max)  NULL DEFAULT ''
)
GO

CREATE TABLE Holidays (
    hdt             datetime       NULL,
    descp           nvarchar(250)  NULL,
    Fixed           nvarchar(1)    NULL
)
GO

-- Stored narrations: I1-I8 invoice footer, F2-F9 voucher function keys, S/C/A 1-3 sale, challan and
-- AMC bills, R1-R3 receipts. Forms read column 0 as the key and column 1 as the text.
CREATE TABLE JVNarr (
    nKey            nvarchar(5)    NULL,
    Narr            nvarchar(500)  NULL
)
GO

CREATE TABLE Defaults (
    FormName        nvarchar(100)  NULL,
    Txt             nvarchar(100)  NULL,
    DValue          nvarchar(500)  NULL
)
GO

CREATE TABLE MailID (
    EmailID         nvarchar(250)  NULL
)
GO

CREATE TABLE SupportCat (
    code            int            NULL,
    name            nvarchar(100)  NULL
)
GO

-- UPI QR codes requested from the bank, and the bank's payment call-backs.
CREATE TABLE ICICIQRCode (
    merchantId      nvarchar(100)  NULL,
    success         nvarchar(20)   NULL,
    refId           nvarchar(100)  NULL,
    terminalId      nvarchar(100)  NULL,
    message         nvarchar(500)  NULL,
    merchantTranId  nvarchar(100)  NULL,
    LogDate         datetime       NULL,
    mTime           nvarchar(20)   NULL,
    QrString        nvarchar(max)  NULL,
    PayLoad         nvarchar(max)  NULL
)
GO

CREATE TABLE ICICICallBack (
    MerchantTranid  nvarchar(100)  NULL,
    DMark           nvarchar(5)    NULL
)
GO

-- Third-party service settings (row 'ICICIBANKQR': UserID = merchant id, Pword = terminal id).
CREATE TABLE TPSettings (
    tpname          nvarchar(50)   NULL,
    UserID          nvarchar(100)  NULL,
    Pword           nvarchar(100)  NULL
)
GO

-- Invoice-number prefix per voucher type.
CREATE TABLE Ldgr (
    Vtype           nvarchar(5)    NULL,
    SMark           nvarchar(10)   NULL
)
GO

CREATE TABLE SalePur2 (
    vtype           nvarchar(5)    NULL,
    vno             int            NULL,
    vdt             datetime       NULL,
    acno            int            NULL,
    Itemc           int            NULL,
    Qty             decimal(18,2)  NULL DEFAULT 0
)
GO

CREATE TABLE Item (
    code            int            NULL,
    name            nvarchar(100)  NULL
)
GO

-- Monthly salary per staff ledger.
CREATE TABLE SalaryTrn (
    mMonth          datetime       NULL,
    slcd            nvarchar(5)    NULL,
    acno            int            NULL,
    mode            nvarchar(10)   NULL DEFAULT '',
    Basic           decimal(18,2)  NULL DEFAULT 0,
    HRA             decimal(18,2)  NULL DEFAULT 0,
    CCA             decimal(18,2)  NULL DEFAULT 0,
    Conveyance      decimal(18,2)  NULL DEFAULT 0,
    BasicPybl       decimal(18,2)  NULL DEFAULT 0,
    HRAPybl         decimal(18,2)  NULL DEFAULT 0,
    CCAPybl         decimal(18,2)  NULL DEFAULT 0,
    ConvPybl        decimal(18,2)  NULL DEFAULT 0,
    LAccrued        decimal(18,2)  NULL DEFAULT 0,
    LAvailed        decimal(18,2)  NULL DEFAULT 0,
    LWP             decimal(18,2)  NULL DEFAULT 0,
    Payable         decimal(18,2)  NULL DEFAULT 0,
    ConvReim        decimal(18,2)  NULL DEFAULT 0,
    Deduction       decimal(18,2)  NULL DEFAULT 0,
    FinalAmount     decimal(18,2)  NULL DEFAULT 0,
    PF              decimal(18,2)  NULL DEFAULT 0,
    ESI             decimal(18,2)  NULL DEFAULT 0,
    PFOnAmt         decimal(18,2)  NULL DEFAULT 0,
    ESIOnAmt        decimal(18,2)  NULL DEFAULT 0,
    TDSPybl         decimal(18,2)  NULL DEFAULT 0,
    PFAdminChg      decimal(18,2)  NULL DEFAULT 0,
    CompESIAmt      decimal(18,2)  NULL DEFAULT 0,
    PFVtype         nvarchar(5)    NULL DEFAULT '',
    PFVno           int            NULL DEFAULT 0,
    PFVdt           datetime       NULL
)
GO

-- History tables the data separation clears by date.
CREATE TABLE LeaveTrn (
    acno            int            NULL,
    vdt             datetime       NULL
)
GO

CREATE TABLE StaffAttendence (
    acno            int            NULL,
    vdt             datetime       NULL
)
GO

CREATE TABLE StaffCheckIn (
    acno            int            NULL,
    sDate           datetime       NULL
)
GO

-- Customer calls (frmCallReportHistory): CallType 1 online, 2 call back, 3 corporate; CallStatus
-- '' waiting, 'S' started by StartExec, 'C' closed by ExecName.
CREATE TABLE CallReport (
    acno            int            NULL,
    CallDate        datetime       NULL,
    ComplaintNo     int            NULL DEFAULT 0,
    CallTime        nvarchar(10)   NULL DEFAULT '',
    CallType        int            NULL DEFAULT 2,
    ProblemType     nvarchar(100)  NULL DEFAULT '',
    CallFor         nvarchar(100)  NULL DEFAULT '',
    Remark          nvarchar(250)  NULL DEFAULT '',
    ProjectType     nvarchar(50)   NULL DEFAULT '',
    Mobile1         nvarchar(50)   NULL DEFAULT '',
    Mobile2         nvarchar(50)   NULL DEFAULT '',
    Offline         nvarchar(1)    NULL DEFAULT '',
    Branch          nvarchar(100)  NULL DEFAULT '',
    CompName        nvarchar(100)  NULL DEFAULT '',
    CallStatus      nvarchar(1)    NULL DEFAULT '',
    StartExec       nvarchar(100)  NULL DEFAULT '',
    ExecName        nvarchar(100)  NULL DEFAULT '',
    CloseDate       datetime       NULL,
    CloseTime       nvarchar(10)   NULL DEFAULT '',
    ExecRemarks     nvarchar(250)  NULL DEFAULT ''
)
GO

-- Calls back to a customer on a complaint that went unattended.
CREATE TABLE CallBackDt (
    acno            int            NULL,
    CallDate        datetime       NULL,
    ComplaintNo     int            NULL DEFAULT 0,
    CallTime        nvarchar(10)   NULL DEFAULT '',
    Executive       nvarchar(100)  NULL DEFAULT '',
    Description     nvarchar(250)  NULL DEFAULT ''
)
GO

CREATE TABLE WarrantyHistory (
    acno            int            NULL,
    UpdatedOn       datetime       NULL
)
GO

---------------------------------------------------------------------------------------------------
-- 2. Work tables (rows keyed by workstation; emptied by DelTempTables)
---------------------------------------------------------------------------------------------------

-- Report rows, keyed by SysMark (machine and IP) and RepMark (form name).
CREATE TABLE TempReportTable (
    SysMark         nvarchar(100)  NULL,
    RepMark         nvarchar(100)  NULL,
    strField1       nvarchar(500)  NULL,
    strField2       nvarchar(500)  NULL,
    strField3       nvarchar(500)  NULL,
    strField4       nvarchar(500)  NULL,
    strField5       nvarchar(500)  NULL,
    strField6       nvarchar(500)  NULL,
    strField7       nvarchar(500)  NULL,
    strField8       nvarchar(500)  NULL,
    strField9       nvarchar(500)  NULL,
    strField10      nvarchar(500)  NULL,
    strField11      nvarchar(500)  NULL,
    strField12      nvarchar(500)  NULL,
    strField13      nvarchar(500)  NULL,
    strField14      nvarchar(500)  NULL,
    strField15      nvarchar(500)  NULL,
    strField16      nvarchar(500)  NULL,
    strField17      nvarchar(500)  NULL,
    strField18      nvarchar(500)  NULL,
    strField19      nvarchar(500)  NULL,
    strField20      nvarchar(500)  NULL,
    strField21      nvarchar(500)  NULL,
    strField22      nvarchar(500)  NULL,
    strField23      nvarchar(500)  NULL,
    strField24      nvarchar(500)  NULL,
    strField25      nvarchar(500)  NULL,
    intField1       int            NULL,
    intField2       int            NULL,
    intField3       int            NULL,
    intField4       int            NULL,
    intField5       int            NULL,
    intField6       int            NULL,
    intField7       int            NULL,
    intField8       int            NULL,
    intField9       int            NULL,
    intField10      int            NULL,
    intField11      int            NULL,
    intField12      int            NULL,
    intField13      int            NULL,
    intField14      int            NULL,
    intField15      int            NULL,
    intField16      int            NULL,
    intField17      int            NULL,
    intField18      int            NULL,
    intField19      int            NULL,
    intField20      int            NULL,
    intField21      int            NULL,
    intField22      int            NULL,
    intField23      int            NULL,
    intField24      int            NULL,
    intField25      int            NULL,
    decField1       decimal(18,2)  NULL,
    decField2       decimal(18,2)  NULL,
    decField3       decimal(18,2)  NULL,
    decField4       decimal(18,2)  NULL,
    decField5       decimal(18,2)  NULL,
    decField6       decimal(18,2)  NULL,
    decField7       decimal(18,2)  NULL,
    decField8       decimal(18,2)  NULL,
    decField9       decimal(18,2)  NULL,
    decField10      decimal(18,2)  NULL,
    decField11      decimal(18,2)  NULL,
    decField12      decimal(18,2)  NULL,
    decField13      decimal(18,2)  NULL,
    decField14      decimal(18,2)  NULL,
    decField15      decimal(18,2)  NULL,
    decField16      decimal(18,2)  NULL,
    decField17      decimal(18,2)  NULL,
    decField18      decimal(18,2)  NULL,
    decField19      decimal(18,2)  NULL,
    decField20      decimal(18,2)  NULL,
    decField21      decimal(18,2)  NULL,
    decField22      decimal(18,2)  NULL,
    decField23      decimal(18,2)  NULL,
    decField24      decimal(18,2)  NULL,
    decField25      decimal(18,2)  NULL,
    dtField1        datetime       NULL,
    dtField2        datetime       NULL,
    dtField3        datetime       NULL,
    dtField4        datetime       NULL,
    dtField5        datetime       NULL
)
GO

-- Trial balance rows per workstation (sysip). openingDC holds the ledger's slcd. Root heading rows
-- are inserted with code = root name and no acno/name.
CREATE TABLE ZzTrialBalance (
    sysip           nvarchar(50)   NULL,
    acno            int            NULL DEFAULT 0,
    code            nvarchar(50)   NULL,
    name            nvarchar(100)  NULL,
    debit           decimal(18,2)  NULL DEFAULT 0,
    credit          decimal(18,2)  NULL DEFAULT 0,
    DebitAbop       decimal(18,2)  NULL DEFAULT 0,
    CreditAbop      decimal(18,2)  NULL DEFAULT 0,
    DebitTrn        decimal(18,2)  NULL DEFAULT 0,
    CreditTrn       decimal(18,2)  NULL DEFAULT 0,
    openingDC       nvarchar(5)    NULL,
    RootCode        int            NULL DEFAULT 0,
    groupcode       int            NULL DEFAULT 0
)
GO

-- Same columns; the data separation drops it and makes it again as an empty copy of ZzTrialBalance.
CREATE TABLE ZzTrialBalanceDRCR (
    sysip           nvarchar(50)   NULL,
    acno            int            NULL DEFAULT 0,
    code            nvarchar(50)   NULL,
    name            nvarchar(100)  NULL,
    debit           decimal(18,2)  NULL DEFAULT 0,
    credit          decimal(18,2)  NULL DEFAULT 0,
    DebitAbop       decimal(18,2)  NULL DEFAULT 0,
    CreditAbop      decimal(18,2)  NULL DEFAULT 0,
    DebitTrn        decimal(18,2)  NULL DEFAULT 0,
    CreditTrn       decimal(18,2)  NULL DEFAULT 0,
    openingDC       nvarchar(5)    NULL,
    RootCode        int            NULL DEFAULT 0,
    groupcode       int            NULL DEFAULT 0
)
GO

-- Period debit (amt1) and credit (amt2) per ledger, used while building the trial balance.
CREATE TABLE ZzTempReport (
    sysip           nvarchar(50)   NULL,
    acno            int            NULL,
    slcd            nvarchar(5)    NULL,
    amt1            decimal(18,2)  NULL DEFAULT 0,
    amt2            decimal(18,2)  NULL DEFAULT 0
)
GO

CREATE TABLE ZzTempReport2 (
    sysip           nvarchar(50)   NULL,
    acno            int            NULL,
    slcd            nvarchar(5)    NULL,
    amt1            decimal(18,2)  NULL DEFAULT 0,
    amt2            decimal(18,2)  NULL DEFAULT 0
)
GO

-- Only emptied by the programs; kept in the shape of the rows they would hold.
CREATE TABLE TempTrn (
    sysip           nvarchar(50)   NULL,
    vtype           nvarchar(5)    NULL,
    vno             int            NULL,
    vdt             datetime       NULL,
    slcd            nvarchar(5)    NULL,
    acno            int            NULL,
    amt             decimal(18,2)  NULL DEFAULT 0,
    dc              nvarchar(2)    NULL,
    narr            nvarchar(500)  NULL
)
GO

CREATE TABLE TempLedgerBal (
    sysip           nvarchar(50)   NULL,
    slcd            nvarchar(5)    NULL,
    acno            int            NULL,
    amt             decimal(18,2)  NULL DEFAULT 0
)
GO

-- Ledger movements up to a date, one row per (slcd, acno); made again by TrnBal on every run.
CREATE TABLE TempTrnBal (
    acno            int            NULL,
    mamt            decimal(18,2)  NULL,
    slcd            nvarchar(5)    NULL,
    type            nvarchar(2)    NULL
)
GO

-- Balance-sheet copy of GroupMst; the balance sheet drops it and makes it again from GroupMst.
CREATE TABLE GroupmstBsheet (
    code            int            NULL,
    name            nvarchar(100)  NULL,
    trimname        nvarchar(100)  NULL,
    under           int            NULL DEFAULT 0,
    status          nvarchar(10)   NULL,
    mlevel          int            NULL DEFAULT 0,
    leaf            nvarchar(1)    NULL DEFAULT '',
    grouporder      int            NULL DEFAULT 0,
    tempcode        int            NULL DEFAULT 0,
    balance         decimal(18,2)  NULL DEFAULT 0,
    debitcl         decimal(18,2)  NULL DEFAULT 0,
    creditcl        decimal(18,2)  NULL DEFAULT 0,
    debitop         decimal(18,2)  NULL DEFAULT 0,
    creditop        decimal(18,2)  NULL DEFAULT 0,
    debittrn        decimal(18,2)  NULL DEFAULT 0,
    credittrn       decimal(18,2)  NULL DEFAULT 0
)
GO

---------------------------------------------------------------------------------------------------
-- 3. Views and procedures
---------------------------------------------------------------------------------------------------

-- TrnBal '<date>': TempTrnBal gets each ledger's postings up to @date (Dr plus, Cr minus), leaving
-- out cash = 'Y' memo rows as GetOpBal does. Customer (CL) and supplier (SL) postings are summed
-- into the control ledgers GL -1 and GL -2, as the trial balance keys them. A ledger with an
-- opening but no postings gets a zero row, so that acmbal lists it. Opening balances are not
-- included; acmbal adds them. The callers drop TempTrnBal first.
CREATE PROCEDURE TrnBal @date datetime
AS
BEGIN
    SELECT CAST(x.acno AS int) AS acno,
           CAST(SUM(x.amt) AS decimal(18,2)) AS mamt,
           CAST(x.slcd AS nvarchar(5)) AS slcd,
           CAST('' AS nvarchar(2)) AS type
    INTO TempTrnBal
    FROM (SELECT CASE t.slcd WHEN 'CL' THEN -1 WHEN 'SL' THEN -2 ELSE t.acno END AS acno,
                 CASE WHEN t.slcd = 'CL' OR t.slcd = 'SL' THEN 'GL' ELSE t.slcd END AS slcd,
                 CASE WHEN t.dc = 'Dr' THEN t.amt ELSE -t.amt END AS amt
          FROM Trn t
          WHERE t.vdt <= @date AND t.cash <> 'Y'
          UNION ALL
          SELECT CASE a.slcd WHEN 'CL' THEN -1 WHEN 'SL' THEN -2 ELSE a.code END,
                 CASE WHEN a.slcd = 'CL' OR a.slcd = 'SL' THEN 'GL' ELSE a.slcd END, 0
          FROM Acm a
          WHERE ISNULL(a.abop, 0) <> 0) x
    GROUP BY x.slcd, x.acno
END
GO

-- Closing balance of every ledger in TempTrnBal: mabop is the opening balance with debit plus
-- (for GL -1 and GL -2 the openings of all CL and SL ledgers, as GetOpBal counts them),
-- netbal = mabop + mamt, type 'Dr' or 'Cr' by the sign of netbal (zero counts as 'Dr').
CREATE VIEW acmbal
AS
SELECT b.code, b.name, b.slcd, b.groupcode, b.rootcode, b.mabop, b.mamt,
       b.mabop + b.mamt AS netbal,
       CASE WHEN b.mabop + b.mamt < 0 THEN 'Cr' ELSE 'Dr' END AS type
FROM (SELECT a.code, a.name, a.slcd, a.groupcode, a.rootcode, t.mamt,
             CAST(CASE
                      WHEN a.slcd = 'GL' AND a.code = -1 THEN
                          (SELECT ISNULL(SUM(CASE WHEN c.dc = 'D' THEN c.abop ELSE -c.abop END), 0) FROM Acm c WHERE c.slcd = 'CL')
                      WHEN a.slcd = 'GL' AND a.code = -2 THEN
                          (SELECT ISNULL(SUM(CASE WHEN s.dc = 'D' THEN s.abop ELSE -s.abop END), 0) FROM Acm s WHERE s.slcd = 'SL')
                      WHEN a.dc = 'D' THEN ISNULL(a.abop, 0)
                      ELSE -ISNULL(a.abop, 0)
                  END AS decimal(18,2)) AS mabop
      FROM Acm a
      INNER JOIN TempTrnBal t ON t.acno = a.code AND t.slcd = a.slcd) b
GO

-- Net balance of the ledgers directly in each group (NULL for a group without ledgers).
CREATE VIEW GroupmstBalBsheet
AS
SELECT g.code, SUM(a.netbal) AS netamt
FROM GroupMst g
LEFT JOIN acmbal a ON a.groupcode = g.code
GROUP BY g.code
GO

-- Debit balances (netamtdr, positive) and credit balances (netamtcr, negative) of the ledgers
-- directly in each group, personal ledgers left out as in the trial balance. Every group gets a
-- row, so each run replaces the previous run's totals.
CREATE VIEW groupmstbalDrCr
AS
SELECT g.code,
       ISNULL(SUM(CASE WHEN a.netbal > 0 THEN a.netbal ELSE 0 END), 0) AS netamtdr,
       ISNULL(SUM(CASE WHEN a.netbal < 0 THEN a.netbal ELSE 0 END), 0) AS netamtcr
FROM GroupMst g
LEFT JOIN acmbal a ON a.groupcode = g.code AND a.slcd <> 'PA'
GROUP BY g.code
GO

-- exec compactdatabase '<db>' (PACK login): the caller has already shrunk the log with
-- dbcc shrinkfile; nothing more is needed for the program to go on.
CREATE PROCEDURE compactdatabase @db nvarchar(128)
AS
BEGIN
    SELECT @db AS DatabaseName
END
GO

---------------------------------------------------------------------------------------------------
-- 4. Rows needed before first use
---------------------------------------------------------------------------------------------------

-- Company settings: financial year 2026-27 (FinYear is the starting year), locks on the day before
-- it so entries in the year are allowed, GST 9 + 9 / 18, PF 12 % on basic up to 15000, ESI 0.75 %
-- (company 3.25 %) up to a salary of 21000. Version 5.19 is the version this software upgrades to.
INSERT INTO Control (Compname1, Address, Address1, Tel, Email, GSTNo, CINNo, HSNCode,
                     FinYear, FyearFrom, FyearTo, SaleLock, PurchaseLock, MiscTrnLock, CashLock, BankLock,
                     CurrDate, NextCompactDate, DefaultBank, BackupDrive, EsBackup, PrintedInv, PrntDest,
                     EmailOutlook, eMailCount, SmsAPI1, SmsAPI2, SmsAPI3, CGSTPer, SGSTPer, IGSTPer,
                     MinWage, PFPer, ESIPer, CompPFPer, CompESIPer, MaxBasicPF, ESILimit,
                     SalaryExempt, TDSonSalary, Version, AppVersion)
VALUES (N'DEMO TRADERS PVT LTD', N'A-1, SAMPLE MARKET', N'NEW DELHI - 110063', N'', N'', N'07AAAAA0000A1Z4', N'', N'998313',
        2026, '01-Apr-2026', '31-Mar-2027', '31-Mar-2026', '31-Mar-2026', '31-Mar-2026', '31-Mar-2026', '31-Mar-2026',
        '01-Apr-2026', '01-Apr-2027', 3170, N'C', N'', N'', 0,
        N'N', 0, N'', N'', N'', 9, 9, 18,
        0, 12, 0.75, 12, 3.25, 15000, 21000,
        0, 0, 5.19, 0)
GO

-- Groups: roots 1-6, the profit and loss rows -1 (net) and -2 (gross), and standard sub-groups.
-- Codes of groups added later follow the highest code; 1018 is the staff group new staff
-- ledgers go into.
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1, N'ASSETS', N'ASSETS', 0, N'C', 0, N'N', 1)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (2, N'LIABILITIES', N'LIABILITIES', 0, N'C', 0, N'N', 2)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (3, N'PURCHASES', N'PURCHASES', 0, N'C', 0, N'N', 3)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (4, N'SALES', N'SALES', 0, N'C', 0, N'N', 4)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (5, N'EXPENSES', N'EXPENSES', 0, N'C', 0, N'N', 5)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (6, N'INCOMES', N'INCOMES', 0, N'C', 0, N'N', 6)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (-1, N'NET PROFIT / LOSS', N'NETPROFITLOSS', 0, N'C', 0, N'Y', 0)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (-2, N'GROSS PROFIT / LOSS', N'GROSSPROFITLOSS', 0, N'C', 0, N'Y', 0)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1001, N'FIXED ASSETS', N'FIXEDASSETS', 1, N'C', 1, N'Y', 11)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1002, N'CURRENT ASSETS', N'CURRENTASSETS', 1, N'C', 1, N'N', 12)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1003, N'SUNDRY DEBTORS', N'SUNDRYDEBTORS', 1002, N'C', 2, N'Y', 13)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1004, N'CASH-IN-HAND', N'CASHINHAND', 1002, N'C', 2, N'Y', 14)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1005, N'BANK ACCOUNTS', N'BANKACCOUNTS', 1002, N'C', 2, N'Y', 15)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1006, N'LOANS & ADVANCES (ASSET)', N'LOANSADVANCESASSET', 1002, N'C', 2, N'N', 16)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1007, N'CAPITAL ACCOUNT', N'CAPITALACCOUNT', 2, N'C', 1, N'Y', 21)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1008, N'CURRENT LIABILITIES', N'CURRENTLIABILITIES', 2, N'C', 1, N'N', 22)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1009, N'SUNDRY CREDITORS', N'SUNDRYCREDITORS', 1008, N'C', 2, N'Y', 23)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1010, N'DUTIES & TAXES', N'DUTIESTAXES', 1008, N'C', 2, N'Y', 24)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1011, N'PROVISIONS', N'PROVISIONS', 1008, N'C', 2, N'Y', 25)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1012, N'DIRECT EXPENSES', N'DIRECTEXPENSES', 3, N'C', 1, N'Y', 31)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1013, N'INDIRECT EXPENSES', N'INDIRECTEXPENSES', 5, N'C', 1, N'Y', 51)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1014, N'SALARY & WAGES', N'SALARYWAGES', 5, N'C', 1, N'Y', 52)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1015, N'INDIRECT INCOMES', N'INDIRECTINCOMES', 6, N'C', 1, N'Y', 61)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1016, N'LOANS (LIABILITY)', N'LOANSLIABILITY', 2, N'C', 1, N'Y', 26)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1017, N'DEPOSITS (ASSET)', N'DEPOSITSASSET', 1002, N'C', 2, N'Y', 17)
INSERT INTO GroupMst (code, name, trimname, under, status, mlevel, leaf, grouporder) VALUES (1018, N'STAFF', N'STAFF', 1006, N'C', 3, N'Y', 18)
-- The balance-sheet copy starts as the same groups (the balance sheet makes it again on every run).
INSERT INTO GroupmstBsheet SELECT * FROM GroupMst
GO

-- System ledgers the postings and reports use:
--   GL 1 / 2      customer / supplier opening totals the balance sheet writes (kept out of the
--                 group tree, so they are not counted next to GL -1 / -2)
--   GL -1 / -2    all customers / all suppliers (control ledgers of the trial balance and ledger)
--   GL -500       cash (cash-book, gltype 'T'); PA 2354 is its personal-ledger counterpart
--   GL 3170, 3172 bank accounts (3170 is Control.DefaultBank; 3172 takes ICICI UPI receipts)
--   GL 6502-6504  CGST, SGST, IGST on sales
--   GL 2890-2893, 2979  EPF / ESI company share, EPF / ESI payable, EPF admin charges
--   GL 2100       advance tax 2026-27, found by its altercode AT2627 for TDS receipts
--   GL -50, -60, -63, -70, 2067  round off, discount, salary, bank charges (debit notes), bad debts
--   PU 100        closing stock (its value is kept in cccharges)
--   SA -20, -21, -25, -30  sales, cash sales (challans), AMC sales, sales with e-invoice
-- sysrec 'T' keeps a ledger out of the general ledger lists; cash and bank books list gltype 'T'
-- ledgers with sysrec 'T'.
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (1, N'GL', N'', N'SUNDRY DEBTORS (OPENING)', N'SUNDRYDEBTORSOPENING', N'', N'T', N'G', 0, 0, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (2, N'GL', N'', N'SUNDRY CREDITORS (OPENING)', N'SUNDRYCREDITORSOPENING', N'', N'T', N'G', 0, 0, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-1, N'GL', N'', N'SUNDRY DEBTORS', N'SUNDRYDEBTORS', N'', N'N', N'G', 1003, 1, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-2, N'GL', N'', N'SUNDRY CREDITORS', N'SUNDRYCREDITORS', N'', N'N', N'G', 1009, 2, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-500, N'GL', N'CASH', N'CASH IN HAND', N'CASHINHAND', N'', N'T', N'T', 1004, 1, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (3170, N'GL', N'BANK', N'BANK ACCOUNT', N'BANKACCOUNT', N'', N'T', N'T', 1005, 1, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (3172, N'GL', N'ICICI', N'ICICI BANK', N'ICICIBANK', N'', N'T', N'T', 1005, 1, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (2354, N'PA', N'PCASH', N'CASH IN HAND (PERSONAL)', N'CASHINHANDPERSONAL', N'', N'T', N'T', 0, 0, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (6502, N'GL', N'CGST', N'CGST OUTPUT', N'CGSTOUTPUT', N'', N'N', N'G', 1010, 2, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (6503, N'GL', N'SGST', N'SGST OUTPUT', N'SGSTOUTPUT', N'', N'N', N'G', 1010, 2, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (6504, N'GL', N'IGST', N'IGST OUTPUT', N'IGSTOUTPUT', N'', N'N', N'G', 1010, 2, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (2892, N'GL', N'EPFP', N'EPF PAYABLE', N'EPFPAYABLE', N'', N'N', N'G', 1011, 2, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (2893, N'GL', N'ESIP', N'ESI PAYABLE', N'ESIPAYABLE', N'', N'N', N'G', 1011, 2, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (2100, N'GL', N'AT2627', N'ADVANCE TAX 2026-27', N'ADVANCETAX202627', N'', N'N', N'G', 1006, 1, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-50, N'GL', N'ROFF', N'ROUND OFF', N'ROUNDOFF', N'', N'N', N'E', 1013, 5, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-60, N'GL', N'DISC', N'DISCOUNT ALLOWED', N'DISCOUNTALLOWED', N'', N'N', N'E', 1013, 5, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-70, N'GL', N'BCHG', N'BANK CHARGES', N'BANKCHARGES', N'', N'N', N'E', 1013, 5, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (2067, N'GL', N'BADD', N'BAD DEBTS', N'BADDEBTS', N'', N'N', N'E', 1013, 5, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-63, N'GL', N'SAL', N'SALARY', N'SALARY', N'', N'N', N'E', 1014, 5, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (2890, N'GL', N'EPFC', N'EPF (COMPANY SHARE)', N'EPFCOMPANYSHARE', N'', N'N', N'E', 1014, 5, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (2891, N'GL', N'ESIC', N'ESI (COMPANY SHARE)', N'ESICOMPANYSHARE', N'', N'N', N'E', 1014, 5, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (2979, N'GL', N'EPFA', N'EPF ADMIN CHARGES', N'EPFADMINCHARGES', N'', N'N', N'E', 1014, 5, 0, N'D')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (100, N'PU', N'', N'CLOSING STOCK', N'CLOSINGSTOCK', N'', N'N', N'', 3, 3, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-20, N'SA', N'', N'SALES', N'SALES', N'', N'N', N'', 4, 4, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-21, N'SA', N'', N'CASH SALES (CHALLAN)', N'CASHSALESCHALLAN', N'', N'N', N'', 4, 4, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-25, N'SA', N'', N'AMC SALES', N'AMCSALES', N'', N'N', N'', 4, 4, 0, N'C')
INSERT INTO Acm (code, slcd, altercode, name, trimname, status, sysrec, gltype, groupcode, rootcode, abop, dc) VALUES (-30, N'SA', N'', N'SALES (E-INVOICE)', N'SALESEINVOICE', N'', N'N', N'', 4, 4, 0, N'C')
GO

-- States and union territories with their GST state codes; the company is in Delhi (code 10, the
-- state the city master offers first).
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (1, N'ANDAMAN AND NICOBAR ISLANDS', N'35', N'ANDAMANANDNICOBARISLANDS', N'AN')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (2, N'ANDHRA PRADESH', N'37', N'ANDHRAPRADESH', N'AP')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (3, N'ARUNACHAL PRADESH', N'12', N'ARUNACHALPRADESH', N'AR')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (4, N'ASSAM', N'18', N'ASSAM', N'AS')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (5, N'BIHAR', N'10', N'BIHAR', N'BR')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (6, N'CHANDIGARH', N'04', N'CHANDIGARH', N'CH')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (7, N'CHHATTISGARH', N'22', N'CHHATTISGARH', N'CG')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (8, N'DADRA AND NAGAR HAVELI', N'26', N'DADRAANDNAGARHAVELI', N'DN')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (9, N'DAMAN AND DIU', N'25', N'DAMANANDDIU', N'DD')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (10, N'DELHI', N'07', N'DELHI', N'DL')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (11, N'GOA', N'30', N'GOA', N'GA')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (12, N'GUJARAT', N'24', N'GUJARAT', N'GJ')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (13, N'HARYANA', N'06', N'HARYANA', N'HR')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (14, N'HIMACHAL PRADESH', N'02', N'HIMACHALPRADESH', N'HP')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (15, N'JAMMU AND KASHMIR', N'01', N'JAMMUANDKASHMIR', N'JK')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (16, N'JHARKHAND', N'20', N'JHARKHAND', N'JH')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (17, N'KARNATAKA', N'29', N'KARNATAKA', N'KA')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (18, N'KERALA', N'32', N'KERALA', N'KL')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (19, N'LADAKH', N'38', N'LADAKH', N'LA')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (20, N'LAKSHADWEEP', N'31', N'LAKSHADWEEP', N'LD')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (21, N'MADHYA PRADESH', N'23', N'MADHYAPRADESH', N'MP')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (22, N'MAHARASHTRA', N'27', N'MAHARASHTRA', N'MH')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (23, N'MANIPUR', N'14', N'MANIPUR', N'MN')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (24, N'MEGHALAYA', N'17', N'MEGHALAYA', N'ML')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (25, N'MIZORAM', N'15', N'MIZORAM', N'MZ')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (26, N'NAGALAND', N'13', N'NAGALAND', N'NL')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (27, N'ODISHA', N'21', N'ODISHA', N'OD')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (28, N'PUDUCHERRY', N'34', N'PUDUCHERRY', N'PY')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (29, N'PUNJAB', N'03', N'PUNJAB', N'PB')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (30, N'RAJASTHAN', N'08', N'RAJASTHAN', N'RJ')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (31, N'SIKKIM', N'11', N'SIKKIM', N'SK')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (32, N'TAMIL NADU', N'33', N'TAMILNADU', N'TN')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (33, N'TELANGANA', N'36', N'TELANGANA', N'TS')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (34, N'TRIPURA', N'16', N'TRIPURA', N'TR')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (35, N'UTTAR PRADESH', N'09', N'UTTARPRADESH', N'UP')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (36, N'UTTARAKHAND', N'05', N'UTTARAKHAND', N'UK')
INSERT INTO State (code, name, altercode, trimname, statecode) VALUES (37, N'WEST BENGAL', N'19', N'WESTBENGAL', N'WB')
GO

-- Narration keys the narration forms update.
INSERT INTO JVNarr (nKey, Narr) VALUES (N'I1', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'I2', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'I3', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'I4', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'I5', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'I6', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'I7', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'I8', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'F2', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'F3', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'F4', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'F5', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'F6', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'F7', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'F8', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'F9', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'S1', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'S2', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'S3', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'C1', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'C2', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'C3', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'A1', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'A2', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'A3', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'R1', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'R2', N'')
INSERT INTO JVNarr (nKey, Narr) VALUES (N'R3', N'')
GO

-- The company's UPI QR account with the bank (frmSale asks the bank for a QR of each new sale
-- bill): merchant id and terminal id (5411, the merchant category code the QR string carries).
INSERT INTO TPSettings (tpname, UserID, Pword) VALUES (N'ICICIBANKQR', N'400001', N'5411')
GO

-- System users ADMIN (signs in as SUPERVISOR) and STAFF-C (signs in as USER without a staff
-- password). Pwd is EncryptDecrypt(password, "", True) as the login screen compares it; the login
-- screen upper-cases what is typed. Code 1, MASTER-ALT, is not seeded.
INSERT INTO UserMaster (UserName, Pwd, Code) VALUES (N'ADMIN', N'’…§Ž’t', 2)
INSERT INTO UserMaster (UserName, Pwd, Code) VALUES (N'STAFF-C', N'¤•›‹Š†…', 3)
GO
