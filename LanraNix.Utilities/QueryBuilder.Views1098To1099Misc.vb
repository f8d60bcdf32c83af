' Builds SQL scripts, one per IRS form table, that drop and re-create the reporting views read
' elsewhere. Each function only returns text and runs nothing, so the caller executes it against
' the SQLite database. Every per-recipient view follows one join chain: recipient business entity,
' Recipient, Filer, filer business entity, lkupCountry, then the form table. Each keeps only rows
' with IsFinished = 1 and sorts by filer name and recipient identity. ModifyView1098Totals instead
' rolls 1098 amounts up per filer and formats the sums through the shared DecimalString. Each
' script drops its view with no IF EXISTS before creating it, so the view must already exist when
' the script runs.
Imports System.Data.SQLite

Partial Public Class QueryBuilder

  ''' <summary>
  ''' An SQLite printf format wrapped in single quotes, so that when it is concatenated into
  ''' ModifyView1098Totals it lands as a SQL string literal. A sum of 1234.5 comes out of the view
  ''' as the text 1234.50. The field is read each time that function builds its script, so the view
  ''' gets whatever value it holds at that moment.
  ''' </summary>
  Private Shared DecimalString As String = "'%.2f'"

  ''' <summary>
  ''' Returns the script for viewForm1098PerRecipientPerFiler: one row per finished 1098 form, with
  ''' its filer and recipient name and address columns renamed to the aliases that readers of the
  ''' view use (P_NAME, R_SSN, INTEREST and so on). The form table is the last inner join, so a
  ''' recipient with three finished 1098 rows appears three times, once per form.
  ''' </summary>
  Public Shared Function CreateView1098() As String
    Dim sql As String

    ' The lkupCountry join selects no columns; it only drops recipients whose AddressCountryCode
    ' has no match there, a NULL code included. FilerZip and RecZip join the country code and
    ' postal code with a comma and two spaces, so US and 12345 give "US,  12345". SQLite's ||
    ' makes the whole value NULL when either part is NULL. Both dates pass through ifnull, so a
    ' missing date reads as an empty string rather than NULL.
    sql = "BEGIN TRANSACTION;
            Drop View viewForm1098PerRecipientPerFiler;
            CREATE VIEW viewForm1098PerRecipientPerFiler AS
            SELECT Filer.Id AS COMPFEDID, FilerEntity.EntityName1 AS P_NAME,
               FilerEntity.EntityName2 AS P_NAME2, FilerEntity.CompOfficeCode AS Location,
               FilerEntity.TaxId AS FEDERALID, FilerEntity.AddressStreetLine1 AS P_ADDRLN1,
               FilerEntity.AddressStreetLine2 AS P_ADDRLN2, FilerEntity.AddressCity AS FilerCity,
               FilerEntity.AddressStateOrProvince AS FilerState,
               FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
               FilerEntity.Phone,
               RecipientEntity.TaxId AS R_SSN, RecipientEntity.EntityName2 AS R_NAME2,
               RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME, 
               RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
               t1098.IsFinished AS FINISHED, Recipient.Id AS PERSID,
               RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
               RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
               RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
               t1098.ClientId AS ID_CLIENT, t1098.AccountNumber AS ACCT_NO,
               t1098.AmtMortgageInterest AS INTEREST, t1098.AmtOutstanding AS OutstandingMortgage,
               ifnull(t1098.OriginationDate, '') AS OriginationDate,
               t1098.AmtOverPaid AS OVERPAID, t1098.AmtInsurance AS INSURANCE,
               t1098.AmtPointPaid AS POINTPAID, t1098.IsSameAddress AS SameAddress,
               t1098.PropertyAddress1, t1098.PropertyAddress2, t1098.PropertyAddress3,
               t1098.PropertyDesc1 AS DESC1, t1098.PropertyDesc2 AS DESC2,
               t1098.PropertyDesc3 AS DESC3, t1098.PropertyDesc4 AS DESC4,
               t1098.NumberOfMortgage AS NUMBERMORTGAGE,
               t1098.Other1, t1098.Other2, ifnull(t1098.AcquisitionDate, '') AS AcquisitionDate, 
               t1098.IsVoid, t1098.IsCorrected, t1098.Id, t1098.IsEFile
        FROM BusinessEntity AS RecipientEntity
           INNER JOIN
           Recipient ON RecipientEntity.Id = Recipient.RecipientEntityId
           INNER JOIN
           Filer ON Recipient.FilerId = Filer.Id
           INNER JOIN
           BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
           INNER JOIN
           lkupCountry AS RecipientCountry ON RecipientEntity.AddressCountryCode = RecipientCountry.Code
           INNER JOIN
           IrsFormData1098 AS t1098 ON Recipient.Id = t1098.RecipientId
         WHERE t1098.IsFinished = 1 
         ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
        COMMIT;"

    ' The text is returned without being run; the DROP and CREATE, and the BEGIN TRANSACTION and
    ' COMMIT around them, take effect only when the caller executes the whole script.
    Return sql
  End Function
  ''' <summary>
  ''' Returns the script for the per-filer IrsForm1098Totals view. DecimalString is concatenated
  ''' into each Printf call when the string is built, so the SQL holds the literal format rather
  ''' than a parameter. The GROUP BY also includes Filer.Id, so two filers whose entity names,
  ''' office code and TaxId all match still get separate rows.
  ''' </summary>
  Public Shared Function ModifyView1098Totals() As String
    ' IsFinished is part of the GROUP BY, so a filer's finished and unfinished forms land in
    ' separate groups, and HAVING keeps only the finished one; the sums never mix the two.
    ' Recipients with no 1098 row come through the LEFT OUTER JOIN with a NULL IsFinished, and the
    ' same HAVING clause removes them. Printf returns text, so the five amount totals are strings
    ' and compare or sort as text. A NULL NumberOfMortgage counts as one mortgage: counts 2, NULL
    ' and NULL sum to 4. CountOfCOMPFEDID is the number of finished forms. This view has no
    ' lkupCountry join, so recipient country codes do not filter it.
    Dim sql As String = "BEGIN TRANSACTION;
			DROP VIEW IrsForm1098Totals;
            CREATE VIEW IrsForm1098Totals AS
            SELECT Filer.Id, FilerEntity.EntityName1 AS P_NAME, t1098.IsFinished AS FINISHED,
               FilerEntity.EntityName2 AS P_NAME2, FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
               Printf(" & DecimalString & ", SUM(t1098.AmtMortgageInterest)) AS INTEREST,
               Printf(" & DecimalString & ",  SUM(t1098.AmtOutstanding)) AS OutstandingMortgage,
               Printf(" & DecimalString & ", SUM(t1098.AmtOverPaid)) AS OVERPAID,
               Printf(" & DecimalString & ", SUM(t1098.AmtInsurance)) AS INSURANCE,
               Printf(" & DecimalString & ", SUM(t1098.AmtPointPaid)) AS POINTPAID,
               SUM(IfNull(t1098.NumberOfMortgage, 1)) AS NumberMortgage,
               COUNT(*) AS CountOfCOMPFEDID
            FROM Filer
               INNER JOIN
               Recipient ON Filer.Id = Recipient.FilerId
               INNER JOIN
               BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
               LEFT OUTER JOIN
               IrsFormData1098 AS t1098 ON Recipient.Id = t1098.RecipientId
            GROUP BY FilerEntity.EntityName1, FilerEntity.EntityName2, FilerEntity.CompOfficeCode,
                  FilerEntity.TaxId, t1098.IsFinished, Filer.Id
            HAVING t1098.IsFinished = 1;
            COMMIT;"
    ' Unlike the per-recipient views, this one has no ORDER BY, so row order is left to whatever
    ' query reads the view.
    Return sql
  End Function

  ''' <summary>
  ''' Returns the script for viewForm1098tPerRecipientPerFiler. It uses the same join chain and sort
  ''' as the 1098 view but reads IrsFormData1098t. Tuition, grant, adjustment and refund amounts
  ''' pass through as stored, with no rounding or null handling. The flag columns keep their table
  ''' names, except IsSolicitedTIN, which readers of the view receive as IsValidSsn.
  ''' </summary>
  Public Shared Function CreateView1098T() As String
    Dim sql As String

    ' No date columns appear here, so nothing is wrapped in ifnull, and any column that is NULL in
    ' the form table stays NULL in the view. FINISHED is selected even though the WHERE clause
    ' already limits rows to IsFinished = 1, so every row carries that value.
    sql = "BEGIN TRANSACTION;
            Drop View viewForm1098tPerRecipientPerFiler;
            CREATE VIEW viewForm1098tPerRecipientPerFiler AS
           SELECT Filer.Id AS COMPFEDID,
           FilerEntity.EntityName1 AS P_NAME, FilerEntity.EntityName2 AS P_NAME2,
           FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone,
           RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME, 
           RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX, 
            RecipientEntity.EntityName2 AS R_NAME2, Recipient.Id AS PERSID,
           RecipientEntity.TaxId AS R_SSN, t1098t.IsFinished AS FINISHED,
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           t1098t.ClientId AS ID_CLIENT, t1098t.AccountNumber AS ACCT_NO,
           t1098t.IsSolicitedTIN AS IsValidSsn, t1098t.ServiceProvider,
           t1098t.AmtTuition AS Tuition, t1098t.AmtRelatedExpenses AS RelatedExpenses,
           t1098t.IsReportMethod, t1098t.AmtAdjustments AS Adjusted,
           t1098t.AmtGrants AS Grants, t1098t.AmtAdjustPriorYear,
           t1098t.IsAcademicPeriod, t1098t.IsHalfTime, t1098t.IsGraduate,
           t1098t.AmtRefund, t1098t.IsVoid, t1098t.IsCorrected, t1098t.Id, t1098t.IsEFile
      FROM BusinessEntity AS RecipientEntity
           INNER JOIN
           Recipient ON RecipientEntity.Id = Recipient.RecipientEntityId
           INNER JOIN
           Filer ON Recipient.FilerId = Filer.Id
           INNER JOIN
           BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
           INNER JOIN
           lkupCountry AS RecipientCountry ON RecipientEntity.AddressCountryCode = RecipientCountry.Code
           INNER JOIN
           IrsFormData1098t AS t1098t ON Recipient.Id = t1098t.RecipientId
     WHERE t1098t.IsFinished = 1 
     ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
    COMMIT;"
    Return sql
  End Function

  ''' <summary>
  ''' Returns the script for viewForm1099bPerRecipientPerFiler: one row per finished 1099-B entry.
  ''' It carries a wide column set: proceeds, cost, wash sale and contract amounts, the term and
  ''' reporting flags, and two state slots. Most of these are renamed to short aliases such as
  ''' Proceeds, Costs and FedTax, which readers of the view depend on.
  ''' </summary>
  Public Shared Function CreateView1099B() As String
    Dim sql As String
    ' DateAcquired and DateSold go through ifnull, so an unset date becomes an empty string, and a
    ' reader testing these columns for NULL will never find one. Renaming an alias here changes
    ' the column name that every reader of the view must use.
    sql = "BEGIN TRANSACTION;
            Drop View viewForm1099bPerRecipientPerFiler;
            CREATE VIEW viewForm1099bPerRecipientPerFiler AS
    SELECT Filer.Id AS COMPFEDID,
           FilerEntity.EntityName1 AS P_NAME, FilerEntity.EntityName2 AS P_NAME2,
           FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone,
           RecipientEntity.PersNameLast AS R_LNAME, RecipientEntity.PersNameFirst AS R_FNAME, 
           RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
           RecipientEntity.EntityName2 AS R_NAME2, Recipient.Id AS PERSID,
           RecipientEntity.TaxId AS R_SSN, b99.IsFinished AS FINISHED,
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           b99.ClientId AS ID_CLIENT, b99.AccountNumber AS ACCT_NO,
           b99.IsFATCA AS FATCA, b99.IsSecondTaxIdNoted AS TIN_2,
           b99.CUSIP, b99.FORM8949Code, b99.FORM8949CodeDescription, b99.PropertyDescription,
           ifnull(b99.DateAcquired, '') AS DateAcquired, ifnull(b99.DateSold, '') AS DateSold,
           b99.AmtProceeds AS Proceeds, b99.AmtCost AS Costs,
           b99.AmtMarketDiscount AS Market, b99.AmtWashSales AS WashSales,
           b99.IsShortTerm AS ShortTerm, b99.IsLongTerm AS LongTerm,
           b99.IsOrdinary AS Ordinary, b99.IsIrsReported AS IrsReported,
           b99.AmtFederalTax AS FedTax, b99.IsNoncovered AS Noncovered,
           b99.IsGrossProceeds AS GrossProceeds, b99.IsNetProceeds AS NetProceeds,
           b99.IsLossNotAllowed AS LossNotAllowed, b99.AmtCurrentClosedContract AS CurrentClosedContract,
           b99.AmtPriorOpenContract AS PriorOpenContract, b99.AmtCurrentOpenContract AS CurrentOpenContract,
           b99.AmtAggregateProfit AS AggregateProfit, b99.IsCollectibles AS Collectibles, b99.IsQOF AS QOF, 
           b99.AmtBartering AS Bartering,
           b99.State1, b99.State2, b99.StateIdNo1, b99.StateIdNo2,
           b99.StateTaxWithheld1 AS StateTax1, b99.StateTaxWithheld2 AS StateTax2,
           b99.IsVoid, b99.IsCorrected, b99.Id, b99.IsEFile
      FROM BusinessEntity AS RecipientEntity
           INNER JOIN
           Recipient ON RecipientEntity.Id = Recipient.RecipientEntityId
           INNER JOIN
           Filer ON Recipient.FilerId = Filer.Id
           INNER JOIN
           BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
           INNER JOIN
           lkupCountry AS RecipientCountry ON RecipientEntity.AddressCountryCode = RecipientCountry.Code
           INNER JOIN
           IrsFormData1099b AS b99 ON Recipient.Id = b99.RecipientId
     WHERE b99.IsFinished = 1 
     ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
    COMMIT;"
    Return sql
  End Function

  ''' <summary>
  ''' Returns the script for viewForm1099cPerRecipientPerFiler, pairing each finished 1099-C row
  ''' with its filer and recipient. Only EventDate is wrapped in ifnull. AmtDebt, Description1,
  ''' Description2, IsLiable and EventCode keep their table names, while AmtInterest and
  ''' AmtFairMarket become Interest and Market.
  ''' </summary>
  Public Shared Function CreateView1099C() As String
    Dim sql As String
    ' The joins and filter match the other per-recipient views, so a 1099-C recipient whose
    ' country code is missing from lkupCountry is left out even when the form itself is finished.
    sql = "BEGIN TRANSACTION;
            Drop View viewForm1099cPerRecipientPerFiler;
            CREATE VIEW viewForm1099cPerRecipientPerFiler AS
    SELECT Filer.Id AS COMPFEDID,
           FilerEntity.EntityName1 AS P_NAME, FilerEntity.EntityName2 AS P_NAME2,
           FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone,
           RecipientEntity.TaxId AS R_SSN, c99.IsFinished AS FINISHED,
           RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME, 
           RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
           RecipientEntity.EntityName2 AS R_NAME2, Recipient.Id AS PERSID,
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           c99.ClientId AS ID_CLIENT, c99.AccountNumber AS ACCT_NO,
           ifnull(c99.EventDate, '') AS EventDate, c99.AmtDebt,
           c99.AmtInterest AS Interest, c99.Description1, c99.Description2, c99.IsLiable, c99.EventCode,
           c99.AmtFairMarket AS Market, c99.IsVoid, c99.IsCorrected, c99.Id, c99.IsEFile
      FROM BusinessEntity AS RecipientEntity
           INNER JOIN
           Recipient ON RecipientEntity.Id = Recipient.RecipientEntityId
           INNER JOIN
           Filer ON Recipient.FilerId = Filer.Id
           INNER JOIN
           BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
           INNER JOIN
           lkupCountry AS RecipientCountry ON RecipientEntity.AddressCountryCode = RecipientCountry.Code
           INNER JOIN
           IrsFormData1099c AS c99 ON Recipient.Id = c99.RecipientId
     WHERE c99.IsFinished = 1 
     ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
    COMMIT;"
    Return sql
  End Function

  ''' <summary>
  ''' Returns the script for viewForm1099divPerRecipientPerFiler. Apart from the shared filer and
  ''' recipient aliases and FATCA and TIN_2, the dividend, gain, tax and liquidation amounts keep
  ''' their IrsFormData1099Div column names. A column renamed in that table must therefore be
  ''' renamed here as well.
  ''' </summary>
  Public Shared Function CreateView1099Div() As String
    Dim sql As String
    ' The sort puts all rows for one filer name together, then orders recipients by TaxId,
    ' EntityName2 and first name, so several dividend forms for the same recipient sit next to
    ' each other.
    sql = "BEGIN TRANSACTION;
            Drop View viewForm1099divPerRecipientPerFiler;
            CREATE VIEW viewForm1099divPerRecipientPerFiler AS
           SELECT Filer.Id AS COMPFEDID,
           FilerEntity.EntityName1 AS P_NAME, FilerEntity.EntityName2 AS P_NAME2,
           FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone,
           RecipientEntity.TaxId AS R_SSN,
           RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME, 
           RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
           RecipientEntity.EntityName2 AS R_NAME2, d99.IsFinished AS FINISHED, Recipient.Id AS PERSID,
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           d99.ClientId AS ID_CLIENT, d99.AccountNumber AS ACCT_NO,
           d99.IsFATCA AS FATCA, d99.IsSecondTaxIdNoted AS TIN_2,
           d99.AmtTotalDividends, d99.AmtQualifiedDividends,
           d99.AmtTotalCapital, d99.AmtSec1250Gain, d99.AmtSec1202Gain, d99.AmtCollectibles,
           d99.AmtNonDividend, d99.AmtFederalTax, d99.AmtSection199A, d99.AmtExpenses,
           d99.AmtForeignTax, d99.CountryPossession,
           d99.AmtCashLiquidation, d99.AmtNonCashLiquidation,
           d99.AmtExemptInterest, d99.AmtBondInterest,
           d99.State1, d99.State2, d99.StateIDNo1, d99.StateIDNo2,
           d99.StateTaxWithheld1, d99.StateTaxWithheld2, d99.IsVoid, d99.IsCorrected, d99.Id, d99.IsEFile
      FROM BusinessEntity AS RecipientEntity
           INNER JOIN
           Recipient ON RecipientEntity.Id = Recipient.RecipientEntityId
           INNER JOIN
           Filer ON Recipient.FilerId = Filer.Id
           INNER JOIN
           BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
           INNER JOIN
           lkupCountry AS RecipientCountry ON RecipientEntity.AddressCountryCode = RecipientCountry.Code
           INNER JOIN
           IrsFormData1099Div AS d99 ON Recipient.Id = d99.RecipientId
     WHERE d99.IsFinished = 1 
     ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
    COMMIT;"
    Return sql
  End Function

  ''' <summary>
  ''' Returns the script for viewForm1099gPerRecipientPerFiler. Unlike the other scripts in this
  ''' file it has no BEGIN TRANSACTION or COMMIT, so the DROP and CREATE run as two separate
  ''' statements under whatever transaction the caller holds. Its select list also leaves out the
  ''' form's Id and IsEFile, so code reading this view cannot rely on those columns as it can with
  ''' the other per-recipient views.
  ''' </summary>
  Public Shared Function CreateView1099G() As String
    ' Box2TaxYear passes through without an alias. The amount columns are renamed without the Amt
    ' prefix (Unemployment, StateRefunds, FederalTax and the like). The WHERE clause is the same
    ' IsFinished = 1 test as in the other views, only in parentheses.
    Dim sql As String = "Drop View viewForm1099gPerRecipientPerFiler;
            CREATE VIEW viewForm1099gPerRecipientPerFiler AS
            SELECT Filer.Id AS COMPFEDID, FilerEntity.EntityName1 AS P_NAME, RecipientEntity.TaxId AS R_SSN, RecipientEntity.EntityName2 AS R_NAME2, 
             FilerEntity.EntityName2 AS P_NAME2, FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID, 
             FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2, FilerEntity.AddressCity AS FilerCity, 
             FilerEntity.AddressStateOrProvince AS FilerState, FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip, FilerEntity.Phone,
             RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX, 
             RecipientEntity.PersNameMiddle AS R_MNAME, Recipient.Id AS PERSID, g99.ClientId AS ID_CLIENT, 
             RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2, RecipientEntity.AddressCity AS RecCity, 
             RecipientEntity.AddressStateOrProvince AS RecState, RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip, 
             g99.AccountNumber AS ACCT_NO, g99.AmtUnemployment AS Unemployment, 
             g99.AmtStateRefunds AS StateRefunds, g99.Box2TaxYear, g99.AmtFederalTax AS FederalTax, g99.AmtRTAA AS RTAA, g99.AmtGrants AS Grants, 
             g99.AmtAgriculture AS Agriculture, g99.IsTradeIncome, g99.IsSecondTaxIdNoted AS TIN_2, g99.AmtMarketGain AS MarketGain, g99.State1, g99.State2, 
             g99.StateIDNo1, g99.StateIDNo2, g99.StateTaxWithheld1, g99.StateTaxWithheld2, g99.IsVoid, g99.IsCorrected, g99.IsFinished AS FINISHED
            FROM BusinessEntity AS RecipientEntity INNER JOIN
             Recipient ON RecipientEntity.Id = Recipient.RecipientEntityId INNER JOIN
             Filer ON Recipient.FilerId = Filer.Id INNER JOIN
             BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id INNER JOIN
             lkupCountry AS RecipientCountry ON RecipientEntity.AddressCountryCode = RecipientCountry.Code INNER JOIN
             IrsFormData1099G AS g99 ON Recipient.Id = g99.RecipientId
            WHERE (g99.IsFinished = 1)
            ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;"
    Return sql
  End Function

  ''' <summary>
  ''' Returns the script for viewForm1099intPerRecipientPerFiler. The interest columns, such as
  ''' InterestIncome, EarlyWithdrawal and BondPremium, are read by their table names, with no Amt
  ''' prefix and no alias.
  ''' </summary>
  Public Shared Function CreateView1099Int() As String
    Dim sql As String
    ' The select list is in a different order from the other views here: middle name comes before
    ' last name, and PERSID follows the address. A reader that fetches columns by position rather
    ' than by name would therefore see different columns in this view. The sort keys stay P_NAME,
    ' R_SSN, R_NAME2 and R_FNAME.
    sql = "BEGIN TRANSACTION;
            Drop View viewForm1099intPerRecipientPerFiler;
            CREATE VIEW viewForm1099intPerRecipientPerFiler AS
            SELECT Filer.Id AS COMPFEDID,
           FilerEntity.EntityName1 AS P_NAME, FilerEntity.EntityName2 AS P_NAME2,
           FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone,
           RecipientEntity.TaxId AS R_SSN,
           RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameMiddle AS R_MNAME,
           RecipientEntity.PersNameLast AS R_LNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
           RecipientEntity.EntityName2 AS R_NAME2,
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           Recipient.Id AS PERSID, i99.ClientId AS ID_CLIENT,
           i99.AccountNumber AS ACCT_NO, i99.IsFATCA AS FATCA,
           i99.IsSecondTaxIdNoted AS TIN_2, i99.PayerRTN,
           i99.InterestIncome, i99.EarlyWithdrawal, i99.USSavingsAndTreas,
           i99.FederalIncome, i99.Investment, i99.ForeignTax, i99.ForeignOrUSpossession,
           i99.TaxExempt, i99.SpecifiedPrivate, i99.MarketDiscount, i99.BondPremium,
           i99.BondPremiumOnTreasury, i99.BondPremiumOnTaxExempt, i99.TaxExemptAndCUSIPNo,
           i99.State1, i99.State2, i99.StateIDNo1, i99.StateIDNo2, i99.StateTaxWithheld1, i99.StateTaxWithheld2,
           i99.IsVoid, i99.IsCorrected, i99.IsFinished AS FINISHED, i99.Id, i99.IsEFile
      FROM BusinessEntity AS RecipientEntity
           INNER JOIN
           Recipient ON RecipientEntity.Id = Recipient.RecipientEntityId
           INNER JOIN
           Filer ON Recipient.FilerId = Filer.Id
           INNER JOIN
           BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
           INNER JOIN
           lkupCountry AS RecipientCountry ON RecipientEntity.AddressCountryCode = RecipientCountry.Code
           INNER JOIN
           IrsFormData1099Int AS i99 ON Recipient.Id = i99.RecipientId
     WHERE i99.IsFinished = 1 
     ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
    COMMIT;"
    Return sql
  End Function

  ''' <summary>
  ''' Returns the script for viewForm1099miscPerRecipientPerFiler. R_SSN and MaskedTin are both
  ''' taken from RecipientEntity.TaxId, so the two columns hold the same value on every row. Data
  ''' for two states comes through as paired columns: STATETX1/2, P_STATE1/2, P_STATEID1/2,
  ''' STATEINC1/2, and IsStateFiling1/2.
  ''' </summary>
  Public Shared Function CreateView1099Misc() As String
    Dim sql As String
    ' IsSoldResaleProducts5000Plus is exposed as DIR_SALES, and the 409A amounts as Deferral409A
    ' and Income409A. As in the other views, only finished forms for recipients whose country code
    ' is found in lkupCountry survive the joins and the filter.
    sql = "BEGIN TRANSACTION;
            Drop View viewForm1099miscPerRecipientPerFiler;
            CREATE VIEW viewForm1099miscPerRecipientPerFiler AS
    SELECT Filer.Id AS COMPFEDID, FilerEntity.EntityName1 AS P_NAME,
           FilerEntity.EntityName2 AS P_NAME2, FilerEntity.CompOfficeCode AS Location,
           FilerEntity.TaxId AS FEDERALID,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone,
           RecipientEntity.TaxId AS R_SSN, RecipientEntity.TaxId AS MaskedTin,
           RecipientEntity.EntityName2 AS R_NAME2, RecipientEntity.PersNameFirst AS R_FNAME,
           RecipientEntity.PersNameLast AS R_LNAME, Recipient.Id AS PERSID,
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
           Misc.IsFinished AS FINISHED, Misc.Id, Misc.ClientId AS ID_CLIENT,
           Misc.AccountNumber AS ACCT_NO, Misc.IsFATCA AS FATCA, Misc.IsSecondTaxIdNoted AS TIN_2,
           Misc.AmtRent AS RENTS, Misc.AmtRoyalties AS ROYALTY, Misc.AmtOtherIncome AS OTHER_INC,
           Misc.AmtFederalIncomeTaxWithheld AS FEDTX_WH, Misc.AmtFishingBoatProceeds AS FISH_BOAT,
           Misc.AmtMedicalPayments AS MED_PMTS, Misc.AmtSubstitutePayInLieuDivOrInt AS SUB_PMTS,
           Misc.IsSoldResaleProducts5000Plus AS DIR_SALES, Misc.AmtCropInsuranceProceeds AS CROP_INS,
           Misc.AmtExcessGoldParachutePmt AS PARACHUTE, Misc.AmtGrossProceedsPaidAttorney AS ATTORNEYPAID,
           Misc.AmtSection409ADeferrals AS Deferral409A, Misc.AmtSection409AIncome AS Income409A,
           Misc.AmtTaxWithheldState01 AS STATETX1, Misc.AmtTaxWithheldState02 AS STATETX2,
           Misc.StateCode01 AS P_STATE1, Misc.StateCode02 AS P_STATE2,
           Misc.PayerStateCode01 AS P_STATEID1, Misc.PayerStateCode02 AS P_STATEID2,
           Misc.AmtIncomeState01 AS STATEINC1, Misc.AmtIncomeState02 AS STATEINC2,
           Misc.IsVoid, Misc.IsCorrected, Misc.IsEFile, Misc.IsStateFiling1, Misc.IsStateFiling2
      FROM BusinessEntity AS RecipientEntity
           INNER JOIN
           Recipient ON RecipientEntity.Id = Recipient.RecipientEntityId
           INNER JOIN
           Filer ON Recipient.FilerId = Filer.Id
           INNER JOIN
           BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
           INNER JOIN
           lkupCountry AS RecipientCountry ON RecipientEntity.AddressCountryCode = RecipientCountry.Code
           INNER JOIN
           IrsFormData1099Misc AS Misc ON Recipient.Id = Misc.RecipientId
     WHERE Misc.IsFinished = 1
     ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
    COMMIT;"
    ' As with the other scripts, the caller decides when this runs; running it again replaces the
    ' view with the same definition.
    Return sql
  End Function

End Class
