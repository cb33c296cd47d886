-- An older shop database (its SuperMarket layout) for File > Import Old Data: one purchase bill, one sale and one product.
CREATE TABLE StockSerialNo (ProductID TEXT, SerialNo TEXT, Flag LONG, JobNo TEXT, OfficeID TEXT);
CREATE TABLE PurchaseInformation ("Transaction" LONG, Name TEXT, Address TEXT, BillNo TEXT, Date DATETIME, Total CURRENCY, MVATLabel TEXT,
    MVAT CURRENCY, DiscountPercent LONG, Discount CURRENCY, Others CURRENCY, Grandtotal CURRENCY, Paid CURRENCY, Balance CURRENCY,
    CompanyID TEXT, DueDate TEXT, User TEXT, EditUser TEXT);
CREATE TABLE PurchaseDetail (SrNo LONG, Name TEXT, BillNo TEXT, ProductID TEXT, Quantity CURRENCY, PurRate CURRENCY, SaleRate CURRENCY,
    Amount CURRENCY, CompanyID TEXT);
CREATE TABLE SalesInformation (InvoiceNo TEXT, Name TEXT, Date DATETIME, Time TEXT, Total CURRENCY, Grandtotal CURRENCY, Address TEXT,
    Paid CURRENCY, Balance CURRENCY, CompanyID TEXT, Cash CURRENCY, CashReturn CURRENCY, EditBill LONG, DiscountPercent LONG,
    Discount CURRENCY, User TEXT);
CREATE TABLE SalesDetail (InvoiceNo TEXT, SrNo LONG, ProductID TEXT, SerialNo TEXT, Particulars TEXT, Quantity CURRENCY, MRP CURRENCY,
    Amount CURRENCY, DiscountPer LONG, Discount CURRENCY, Free TEXT, CompanyID TEXT);
CREATE TABLE ProductMaster (ProductID TEXT, Category TEXT, Brand TEXT, Description TEXT, sSize TEXT, Quantity CURRENCY, Barcode TEXT,
    CutOff LONG, Price CURRENCY, MRP CURRENCY);
CREATE TABLE ClientDetail (OfficeID TEXT, ClientName TEXT, Category TEXT, Address TEXT, City TEXT, Email TEXT, Business TEXT,
    OfficeNo TEXT, WaistSize TEXT);
CREATE TABLE ContactPerson (OfficeID TEXT, Name TEXT, CellNo TEXT);
INSERT INTO PurchaseInformation VALUES (7, 'OLD SUPPLIER', 'PUNE', 'OB1', '2015-04-01 00:00:00', 300, '', 0, 0, 0, 0, 300, 300, 0, '1', '',
    'admin', '');
INSERT INTO PurchaseDetail VALUES (1, 'OLD SUPPLIER', 'OB1', '000005', 10, 30, 40, 300, '1');
INSERT INTO SalesInformation VALUES ('000077', 'RAVI', '2015-04-02 00:00:00', '10:30', 80, 80, '', 80, 0, '1', 100, 20, 0, 0, 0, 'admin');
INSERT INTO SalesDetail VALUES ('000077', 1, '000005', '', 'SOAP', 2, 40, 80, 0, 0, 'NO', '1');
INSERT INTO ProductMaster VALUES ('000005', 'SOAP', 'LUX', 'ROSE', '100G', 8, '8901', 2, 30, 40);
