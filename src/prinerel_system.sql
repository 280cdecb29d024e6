-- The program's data file (prinerel_system.mdb), SQLite dialect. The Jet/Access stand-in
-- (stubs/OleDb) makes the file from this script when it is missing. Columns are read by
-- position all over the code: keep the order.
-- Dates are text in the culture's short date form (15-12-2026), the form the screens write;
-- Purchase_Date and Ref_date too (a column declared "date" would be read by Mono.Data.Sqlite as
-- a DateTime in ISO form and fail on that text). The stand-in's cdate() orders them.

create table ruser(userid text, passwd text);
insert into ruser values('dratetec', 'dratetec');

create table user_prinerel(userid text, passwd text, name text, phone text, mail text,
  extra1 text, extra2 text, extra3 text, extra4 text);

create table Item(Commodity text, M_Type text, Rate real);

create table Stock(Item_Name text, M_Type text, Quantity real, Reorder real, Open_Bal real);

create table Purchase_Master(Purchase_Id integer primary key, Purchase_Date text, Supplier text,
  saddress text, Po_No text, Po_Date text, Challan_No text, Challan_Date text, inote text,
  approve text, approve_date text, approve_time text, approve_by text, reason text);

create table Purchase_Item(Purchase_Id integer, Item_Name text, M_Type text, Quantity real,
  Unit_Rate real, Amount real, Item_Rema text);

create table purchase_print(Purchase_Id integer, Purchase_Date text, Supplier text, saddress text,
  Po_No text, Po_Date text, Challan_No text, Challan_Date text, inote text, approve text,
  approve_date text, approve_time text, approve_by text, reason text,
  Item_Name text, M_Type text, Quantity real, Unit_Rate real, Amount real, Item_Rema text);

create table Issue_Master(Issue_Id integer primary key, Ref_date text, Issue_to text, iaddress text);

create table Issue_Item(Issue_Id integer, Parti text, M_Type text, Quantity real, iRemark text);

create table issue_print(Issue_Id integer, Ref_date text, Issue_to text, iaddress text,
  Parti text, M_Type text, Quantity real, iRemark text);

create table SaleMaster(Challan integer primary key, Challan_Date text, Buyer text, Address text,
  Vehicle text, Driver text, vNo integer, OtherChargeAmt real, NetAmount real, OtherCharge text,
  Ledger text, BankDetails text, Oil real, FFA real, OilPrem real, OilRebate real, FFARebate real,
  OtherCharge2 text, OtherChargeAmt2 real, OtherCharge3 text, OtherChargeAmt3 real);

create table SaleItem(Challan integer, Commodity text, Box real, Qty real, TotalQty real, Rate real,
  Amount real, GSTRate real, ShedNo text, GSTAmt real, LessAmt real, NetAmt real, Unit text,
  EggType text, unique (Challan, ShedNo));

create table SalePrint(Challan integer, Challan_Date text, Buyer text, Address text, Vehicle text,
  Driver text, vNo integer, OtherChargeAmt real, NetAmount real, OtherCharge text, Ledger text,
  BankDetails text, Oil real, FFA real, OilPrem real, OilRebate real, FFARebate real,
  OtherCharge2 text, OtherChargeAmt2 real, OtherCharge3 text, OtherChargeAmt3 real,
  Commodity text, Box real, Qty real, TotalQty real, Rate real, Amount real, GSTRate real,
  ShedNo text, GSTAmt real, LessAmt real, NetAmt real, Unit text, EggType text);

create table Voucher(vNo integer primary key, vDate text);

create table Ledger(Lid integer primary key, Lname text unique, SLCode text, gname text,
  Nature text, Phone text, Address text, StartDate text, OBDebit real, OBCredit real);

-- L<Lid>: one table a ledger, made by the program with the ledger. Cash is here from the start:
-- the sale screen posts cash sales to the ledger named Cash and only looks its Lid up.
insert into Ledger values(1, 'Cash', '', 'Cash & Bank Balances', 'Asset', '', '', '01-01-2013', 0, 0);
create table L1(vNo integer primary key, vDate text, DrCr text, Particular text, vType text,
  Debit real, Credit real, Remark text);

create table BankMaster(BId integer primary key, Lname text, Branch text, BName text, IFSC text,
  AcNo text, AcType text);

create table LedgerBalTem(SlNo text, LedgerName text, OB real, SaleAmount real, CashReceive real,
  BankReceive real, TotalReceive real, CB real, Remark text, Period text);

create table LedgerPrint(vNo integer, vDate text, Lname text, vType text, Debit real, Credit real,
  Period text);

-- Only DayBook reads these three, nothing writes them. DayBook reads PurchaseRiceItem by position
-- (13 columns: 4 quantity, 5 rate, 11 amount, 12 description), and column 4 of BonusSalaryItem
-- (the employee's name).
create table PurchaseRiceMaster(Challan integer primary key, vNo integer, Vehicle text,
  OtherCharge text, OtherChargeAmt real, OtherCharge2 text, OtherChargeAmt2 real,
  OtherCharge3 text, OtherChargeAmt3 real);

create table PurchaseRiceItem(Challan integer, Commodity text, Box real, Qty real, TotalQty real,
  Rate real, Amount real, GSTRate real, ShedNo text, GSTAmt real, LessAmt real, NetAmt real,
  Unit text);

create table BonusSalaryItem(vNo integer, vDate text, vType text, Amount real, EmpName text);
