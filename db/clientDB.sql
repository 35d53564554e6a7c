-- Schema of clientDB.mdb with its reference data.
CREATE TABLE MoneyBack ([counter] TEXT(50), [policyno] TEXT(50), [years] DATE, [moneyback] TEXT(50), [reinvestment] TEXT(50));

-- Transactions: receive premium, part premium (frmDeposits/frmRecevPremInPart.Button1, order of their eleven values)
CREATE TABLE Receipts ([policy_no] TEXT(25), [client_name] TEXT(250), [plan] NUMBER, [mode] TEXT(10), [premium] NUMBER,
  [fup] DATE, [rec_date] DATE, [amount] NUMBER, [due] NUMBER, [payment_type] TEXT(50), [cd_no] TEXT(50));
