-- Schema of clientDB.mdb with its reference data.
CREATE TABLE MoneyBack ([counter] TEXT(50), [policyno] TEXT(50), [years] DATE, [moneyback] TEXT(50), [reinvestment] TEXT(50));
