-- DorneVia tax tables (SQLite); the build makes ProgramDataBase/TaxTables.mde from it.
CREATE TABLE Version (TaxDBVersion DOUBLE, LastUpdate DATETIME);
CREATE TABLE States (StateAbbr TEXT COLLATE NOCASE PRIMARY KEY, StateName TEXT COLLATE NOCASE, UnEmpRateDesc TEXT COLLATE NOCASE, UnEmpTaxableWageLimit DOUBLE);
CREATE TABLE Updates (StateAbbr TEXT COLLATE NOCASE, State TEXT COLLATE NOCASE, [Last Rev Date] DATETIME);
CREATE TABLE UDPayrollDeductList (ID INTEGER PRIMARY KEY, Description TEXT COLLATE NOCASE);
CREATE TABLE UDPayrollWageList (ID INTEGER PRIMARY KEY, Description TEXT COLLATE NOCASE);
CREATE TABLE TaxRatesFederal (TaxYear INTEGER, ABBR TEXT COLLATE NOCASE, TaxRate DOUBLE, IncomeLimit DOUBLE);
CREATE TABLE TaxRatesOther (TaxYear INTEGER, ABBR TEXT COLLATE NOCASE, TaxRate DOUBLE, IncomeLimit DOUBLE);
CREATE TABLE IncomeTaxRatesWeekly (Year INTEGER, MaritalStatus TEXT COLLATE NOCASE, IncomeLowerLimit DOUBLE, IncomeUpperLimit DOUBLE, FixIncomeTaxWithheld DOUBLE, PctIncomeTaxWithheld DOUBLE);
CREATE TABLE IncomeTaxWithholdingAllowance (Year INTEGER, PayrollPeriod TEXT COLLATE NOCASE, OneAllowance DOUBLE);
CREATE TABLE IncomeTaxEIC (Year INTEGER, MaritalStatus TEXT COLLATE NOCASE, IncomeLowerLimit DOUBLE, IncomeUpperLimit DOUBLE, FixPayment DOUBLE, PctPayment DOUBLE);
INSERT INTO Version VALUES (4.0, '2019-01-01 00:00:00');
INSERT INTO States VALUES ('CA', 'California', '1.5% to 6.2% (new employers 3.4%)', 7000), ('FL', 'Florida', '0.1% to 5.4% (new employers 2.7%)', 7000), ('NV', 'Nevada', '0.25% to 5.4% (new employers 2.95%)', 31200), ('TX', 'Texas', '0.36% to 6.36% (new employers 2.7%)', 9000);
INSERT INTO Updates VALUES ('US', 'Federal (IRS Publication 15)', '2019-01-01 00:00:00'), ('CA', 'California', '2019-01-01 00:00:00'), ('FL', 'Florida (no state income tax)', '2019-01-01 00:00:00'), ('NV', 'Nevada (no state income tax)', '2019-01-01 00:00:00'), ('TX', 'Texas (no state income tax)', '2019-01-01 00:00:00');
INSERT INTO UDPayrollDeductList (Description) VALUES ('401(k)'), ('403(b)'), ('SIMPLE IRA'), ('Health Insurance'), ('Dental Insurance'), ('Vision Insurance'), ('Life Insurance'), ('Union Dues'), ('Child Support'), ('Garnishment'), ('Loan Repayment');
INSERT INTO UDPayrollWageList (Description) VALUES ('Bonus'), ('Commission'), ('Tips'), ('Holiday Pay'), ('Shift Differential'), ('Piece Work'), ('Severance Pay');
