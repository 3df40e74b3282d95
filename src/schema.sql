CREATE TABLE admission (ID INTEGER PRIMARY KEY, M_name TEXT, gender TEXT, address TEXT, contno1 TEXT, contno2 TEXT, A_date TEXT, Batch TEXT, member TEXT, workout TEXT, photo TEXT, feesmode TEXT, fees TEXT, receiptno TEXT, birthdate TEXT, height TEXT, weight TEXT);
CREATE TABLE extrafees (ID INTEGER PRIMARY KEY, Member_Name TEXT, Next_fees_date TEXT);
