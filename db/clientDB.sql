-- Schema of clientDB.mdb with its reference data, run through the sqlite3 CLI by both builds.
-- Jet-style types: TEXT(n), NUMBER, DATE (stored as text 'yyyy-MM-dd HH:mm:ss'), LONGTEXT.
-- Client and working tables start empty, as on a new installation.
-- Reference data are plain samples, not a real tariff:
--   Plans 14 Endowment Assurance (terms 10,15,20,25; PPT = term), 75 Money Back 20 Years
--   (term 20, PPT 15), 149 Jeevan Anand (terms 15,20,25; PPT = term), 165 Jeevan Saral
--   (terms 10,15,20,25,30,35; PPT = term).
--   PremiumRates: every age 18-60 for every plan/term above. BonusChart and TW_BonusChart: every
--   plan/PPT above, premium years 1 to PPT. SVChart: every PPT above, premium years 1 to PPT.
--   Acc_162/168/169: a few term/PPT rows (those plans are not in Plans).
BEGIN;

-- Agency and licence (frmMain.CheckPeople/LoadExpiry/checkDateFile/insertDate, frmAgent, frmRegister)
CREATE TABLE Agents ([Name] TEXT(100), [Mobile] TEXT(20), [Email] TEXT(100), [Agency_Code] TEXT(50), [Licence_Expiry] DATE, [Address] TEXT(250));
CREATE TABLE Mosey ([Code] TEXT(255), [Compare] TEXT(255));
-- insertDate stores cryption(date text), not a date, so the column is text.
CREATE TABLE insta ([date] TEXT(50));

-- Clients. Customers: column order of frmOnlineFUPUpdate.InsertPolicy's INSERT ... VALUES (36 values).
CREATE TABLE Customers ([policy_type] TEXT(10), [branch] TEXT(10), [policy_no] TEXT(25), [short_name] TEXT(250),
  [initial] TEXT(10), [status] NUMBER, [doc] DATE, [plan] NUMBER, [term] NUMBER, [ppt] NUMBER,
  [sum_assured] NUMBER, [mode] TEXT(10), [instl_prem] NUMBER, [birth_date] DATE, [fup] DATE, [age] NUMBER,
  [age_proof] TEXT(10), [sex] TEXT(10), [medical_code] TEXT(10), [nominee_reln] TEXT(10),
  [address1] TEXT(250), [address2] TEXT(250), [address3] TEXT(250), [address4] TEXT(250), [pin] TEXT(10),
  [phone] TEXT(50), [plan_name] TEXT(100), [agent_code] TEXT(50), [div_offr_code] TEXT(50),
  [income_code] TEXT(50), [entry_date] DATE, [email] TEXT(100), [photo] TEXT(250), [signature] TEXT(250),
  [prem_year] TEXT(10), [accident] TEXT(10));
CREATE TABLE ClientFamily ([policy_no] TEXT(25), [Member_Name] TEXT(100), [Relation] TEXT(50), [Age] NUMBER, [Health_Status] TEXT(100));
CREATE TABLE ClientMedicalHistory ([policy_no] TEXT(25), [Illness] TEXT(100), [Illness_Date] DATE, [Doctor] TEXT(100), [Details] LONGTEXT);
CREATE TABLE ClientNominee ([policy_no] TEXT(25), [Nominee_Name] TEXT(100), [Relation] TEXT(50), [Age] NUMBER, [Appointee] TEXT(100));

-- Premium submission (frmPremiumSubmission.Button1, order of its eleven values)
CREATE TABLE Submission ([policy_no] TEXT(25), [client_name] TEXT(250), [doc] DATE, [plan_no] NUMBER, [term] NUMBER,
  [mode] TEXT(10), [premium] NUMBER, [agent_code] TEXT(50), [sub_date] DATE, [payment_type] TEXT(50), [cd_no] TEXT(50));

-- Reminders (frmReminders, frmMain.Timer1_Tick: Time is compared with ToShortTimeString text)
CREATE TABLE Reminder ([Event] TEXT(100), [Event_Type] TEXT(50), [Contact_Person] TEXT(100), [Contact_Number] TEXT(50),
  [Time] TEXT(20), [Dato] DATE, [Details] LONGTEXT);

-- Money back schedule: as 002_updateDatabase Form1.CreateTable4 makes it (dropped from updateDatabase's copy).
CREATE TABLE MoneyBack ([counter] TEXT(50), [policyno] TEXT(50), [years] DATE, [moneyback] TEXT(50), [reinvestment] TEXT(50));

-- Online import (frmOnlineFUPUpdate: schema.ini columns; 002 Form1.CreateTable3)
CREATE TABLE FUPDATES ([Sr_No] NUMBER, [Policy_Number] TEXT(25), [Name] TEXT(250), [Plan] NUMBER, [Term] NUMBER,
  [Sum_Assured] NUMBER, [Premium] NUMBER, [FUP_Date] DATE, [DOC] DATE, [Comm] NUMBER);
CREATE TABLE PolicyImport ([Sr_No] NUMBER, [Policy_Number] TEXT(50), [Plan] NUMBER, [Sum_Assured] TEXT(50), [Mode] TEXT(10), [DOC] DATE);

-- Presentations: year rows (002 Form1.CreateTable1/2), multiple-plan client/plans, and mpRecords
-- as frmMultiPlan's SELECT ... INTO makes it (here so that New's drop and the report find it).
CREATE TABLE Qdata ([QuotationNo] TEXT(50), [Counter] NUMBER, [Year] DATE, [Age] TEXT(50), [Premium] NUMBER, [Tax_Saved] NUMBER,
  [Net_Premium] NUMBER, [Bonus] NUMBER, [MoneyBack] NUMBER, [Reinvestment] NUMBER, [Surrender] NUMBER, [Loan] NUMBER);
CREATE TABLE mpTemp ([QuotationNo] TEXT(50), [Counter] NUMBER, [Year] DATE, [Age] TEXT(50), [Premium] NUMBER, [Tax_Saved] NUMBER,
  [Net_Premium] NUMBER, [Bonus] NUMBER, [MoneyBack] NUMBER, [Reinvestment] NUMBER, [Surrender] NUMBER, [Loan] NUMBER);
CREATE TABLE mpRecords ([QNO] TEXT(50), [Doc] NUMBER, [Ages] NUMBER, [SUMPREMIUM] NUMBER, [SUMTAX] NUMBER, [SUMNET] NUMBER,
  [SUMBON] NUMBER, [SUMMON] NUMBER, [SUMRE] NUMBER, [Siren] NUMBER, [Luni] NUMBER);
CREATE TABLE mpClients ([QuotationNo] TEXT(50), [Client_Name] TEXT(250), [DOB] DATE, [Age] NUMBER,
  [Address1] TEXT(250), [Address2] TEXT(250), [Address3] TEXT(250), [Phone] TEXT(50));
-- Maturity = sum assured + bonus, Risk_Cover = twice the sum assured + bonus (frmMultiPlan Button5 maturity, riskCover)
CREATE TABLE mpQuotations ([QuotationNo] TEXT(50), [Plan_Name] TEXT(100), [Term] NUMBER, [DOC] DATE, [Sum_Assured] NUMBER,
  [Mode] TEXT(20), [Premium] NUMBER, [Maturity] NUMBER, [Risk_Cover] NUMBER);

-- Reference tables
-- Plans: plan list and limits (Loader: txtMinAge..txtMaxTerm, txtAccident, txtLsa50/100/1000)
CREATE TABLE Plans ([Plan_No] NUMBER, [Plan_Name] TEXT(100), [Min_Age] NUMBER, [Max_Age] NUMBER, [Min_Term] NUMBER,
  [Max_Term] NUMBER, [Accident] NUMBER, [LSA_50] NUMBER, [LSA_100] NUMBER, [LSA_1000] NUMBER);
-- PlanTerms: terms of a plan with their premium paying term (PlanTerms, PlanPPT)
CREATE TABLE PlanTerms ([Plan_No] NUMBER, [Term] NUMBER, [PPT] NUMBER);
-- PremiumRates: yearly premium per thousand sum assured, with the yearly and half-yearly
-- mode rebates in percent (Factors: txtMainFactors, txtYRebate, txtHyRebate)
CREATE TABLE PremiumRates ([Plan_No] NUMBER, [Age] NUMBER, [Term] NUMBER, [Factors] NUMBER, [Y_Rebate] NUMBER, [HY_Rebate] NUMBER);
-- Bonus charts: accrued bonus per thousand after Premium_Years, for commencement in
-- January-March (CMJM50) and April-December (CMAD50); Terms is the premium paying term.
CREATE TABLE BonusChart ([Plan_No] NUMBER, [Terms] NUMBER, [Premium_Years] NUMBER, [CMJM50] NUMBER, [CMAD50] NUMBER);
CREATE TABLE TW_BonusChart ([Plan_No] NUMBER, [Terms] NUMBER, [Premium_Years] NUMBER, [CMJM50] NUMBER, [CMAD50] NUMBER);
-- SVChart: surrender value factor in percent of the paid-up value; Term is the premium paying term.
CREATE TABLE SVChart ([Premium_Years] NUMBER, [Term] NUMBER, [Factors] NUMBER);
-- Accident benefit rates per thousand for plans 162, 168, 169 (AccidentBenefit)
CREATE TABLE Acc_162 ([Term] NUMBER, [PPT] NUMBER, [Rates] NUMBER);
CREATE TABLE Acc_168 ([Term] NUMBER, [PPT] NUMBER, [Rates] NUMBER);
CREATE TABLE Acc_169 ([Term] NUMBER, [PPT] NUMBER, [Rates] NUMBER);
-- Plan descriptions (frmPlanDescription: INSERT INTO Descript VALUES(plan name, description))
CREATE TABLE Descript ([Plan_Name] TEXT(100), [Description] LONGTEXT);

INSERT INTO Plans VALUES (14, 'Endowment Assurance', 18, 60, 10, 25, 1, 0, 1, 2);
INSERT INTO Plans VALUES (75, 'Money Back 20 Years', 18, 45, 20, 20, 1, 0, 1, 2);
INSERT INTO Plans VALUES (149, 'Jeevan Anand', 18, 60, 15, 25, 0, 0, 1, 2);
INSERT INTO Plans VALUES (165, 'Jeevan Saral', 18, 60, 10, 35, 0, 0, 0, 0);

INSERT INTO PlanTerms VALUES (14, 10, 10), (14, 15, 15), (14, 20, 20), (14, 25, 25),
  (75, 20, 15),
  (149, 15, 15), (149, 20, 20), (149, 25, 25),
  (165, 10, 10), (165, 15, 15), (165, 20, 20), (165, 25, 25), (165, 30, 30), (165, 35, 35);

-- Sample rate: 1000/PPT + 0.8 per year of age over 18 + a plan loading.
INSERT INTO PremiumRates
  WITH RECURSIVE ages(a) AS (SELECT 18 UNION ALL SELECT a + 1 FROM ages WHERE a < 60)
  SELECT t.Plan_No, ages.a, t.Term,
         ROUND(1000.0 / t.PPT + (ages.a - 18) * 0.8 + CASE t.Plan_No WHEN 75 THEN 20 WHEN 149 THEN 15 WHEN 165 THEN 3 ELSE 5 END, 2),
         2, 1
  FROM PlanTerms t, ages ORDER BY t.Plan_No, t.Term, ages.a;

-- Sample bonus: a plan's yearly rate per thousand times the premium years (a quarter year less for April-December).
INSERT INTO BonusChart
  WITH RECURSIVE yrs(y) AS (SELECT 1 UNION ALL SELECT y + 1 FROM yrs WHERE y < 35),
       rate(p, r) AS (VALUES (14, 48), (75, 42), (149, 45), (165, 40))
  SELECT t.Plan_No, t.PPT, yrs.y, rate.r * yrs.y, rate.r * yrs.y - rate.r / 4.0
  FROM PlanTerms t JOIN rate ON rate.p = t.Plan_No JOIN yrs ON yrs.y <= t.PPT ORDER BY t.Plan_No, t.PPT, yrs.y;
INSERT INTO TW_BonusChart SELECT * FROM BonusChart;

-- Sample surrender factor: none in the first two years, then 30% rising to 90% at the end of the PPT.
INSERT INTO SVChart
  WITH RECURSIVE yrs(y) AS (SELECT 1 UNION ALL SELECT y + 1 FROM yrs WHERE y < 35)
  SELECT yrs.y, p.PPT, CASE WHEN yrs.y < 3 THEN 0 ELSE ROUND(30 + 60.0 * yrs.y / p.PPT, 2) END
  FROM (SELECT DISTINCT PPT FROM PlanTerms) p JOIN yrs ON yrs.y <= p.PPT ORDER BY p.PPT, yrs.y;

INSERT INTO Acc_162 VALUES (15, 15, 1), (20, 20, 1), (25, 25, 1.25);
INSERT INTO Acc_168 VALUES (15, 15, 0.5), (20, 20, 0.5), (25, 25, 0.75);
INSERT INTO Acc_169 VALUES (15, 15, 1), (20, 20, 1.5), (25, 25, 1.5);

INSERT INTO Descript VALUES ('Endowment Assurance', 'Sample description. Pays the sum assured with the bonuses at the end of the term, or on earlier death. Premiums are paid for the whole term.');
INSERT INTO Descript VALUES ('Money Back 20 Years', 'Sample description. Pays 20% of the sum assured after 5, 10 and 15 years and 40% with the bonuses after 20 years; the full sum assured on death within the term. Premiums for 15 years.');
INSERT INTO Descript VALUES ('Jeevan Anand', 'Sample description. An endowment plan whose cover of the sum assured continues for life after the term ends.');
INSERT INTO Descript VALUES ('Jeevan Saral', 'Sample description. The premium is chosen as a monthly basic amount; the sum assured on death is 250 times the basic premium.');

COMMIT;

-- Transactions: receive premium, part premium (frmDeposits/frmRecevPremInPart.Button1, order of their eleven values)
CREATE TABLE Receipts ([policy_no] TEXT(25), [client_name] TEXT(250), [plan] NUMBER, [mode] TEXT(10), [premium] NUMBER,
  [fup] DATE, [rec_date] DATE, [amount] NUMBER, [due] NUMBER, [payment_type] TEXT(50), [cd_no] TEXT(50));

-- Presentations: single plan presentation and its report
-- Quotation: client and plan of a single plan quotation (frmPresentation Save; frmQuotation, frmDeleteQuotation)
CREATE TABLE Quotation ([QuotationNo] NUMBER, [Client_Name] TEXT(250), [DOB] DATE, [Age] NUMBER,
  [Address1] TEXT(250), [Address2] TEXT(250), [Address3] TEXT(250), [Phone] TEXT(50), [Plan_Name] TEXT(100),
  [Plan_No] NUMBER, [Term] NUMBER, [PPT] NUMBER, [DOC] DATE, [Sum_Assured] NUMBER, [Mode] TEXT(20),
  [Premium] NUMBER, [Bonus_Rate] NUMBER, [Tax_Rate] NUMBER);
