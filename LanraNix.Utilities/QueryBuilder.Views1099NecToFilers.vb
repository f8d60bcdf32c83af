' These functions build and return SQLite script text that replaces report views: one detail view
' for each form type (1099-NEC, 1099-PATR, 1099-R, 1099-S, W-2G, W-2), two per-filer totals views,
' and a filer listing. None of them runs SQL. The caller executes the returned string, which holds
' several statements, so whatever runs it must accept multi-statement text. Each script drops the
' view by name without IF EXISTS before recreating it, so it expects the view to be present
' already. The detail views share one join chain and one ordering, while the totals views use a
' looser chain with a LEFT JOIN and grouping.
Imports System.Data.SQLite

Partial Public Class QueryBuilder

    ''' <summary>
    ''' Gives one row per finished 1099-NEC form. The chain runs from the recipient's BusinessEntity
    ''' to Recipient, Filer, the filer's BusinessEntity, lkupCountry and the form table, all as
    ''' inner joins. A form is left out whenever any link is missing. For example, a recipient whose
    ''' AddressCountryCode is NULL or has no lkupCountry row drops out even though no lkupCountry
    ''' column is selected. A recipient with three finished forms gives three rows. R_SSN and
    ''' MaskedTin both carry the same TaxId value.
    ''' </summary>
    Public Shared Function CreateView1099Nec() As String
        ' The zip columns use SQLite's || operator, which yields NULL when either part is NULL.
        ' Country 'US' with postal code '12345' gives 'US,  12345' with two spaces, but a missing
        ' postal code makes the whole FilerZip or RecZip NULL. BEGIN and COMMIT put the drop and
        ' create in one transaction.
        Return "BEGIN TRANSACTION;
            Drop View viewForm1099NecPerRecipientPerFiler;
            CREATE VIEW viewForm1099NecPerRecipientPerFiler AS
    SELECT Filer.Id AS COMPFEDID,
           FilerEntity.EntityName1 AS P_NAME, FilerEntity.EntityName2 AS P_NAME2,
           FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone,
           RecipientEntity.TaxId AS R_SSN, RecipientEntity.TaxId AS MaskedTin,
           RecipientEntity.EntityName2 AS R_NAME2,
           RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME,
           Recipient.Id AS PERSID, Nec.ClientId AS ID_CLIENT, 
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,           
           Nec.AccountNumber AS ACCT_NO, Nec.IsFATCA AS FATCA,
           Nec.IsSecondTaxIdNoted AS TIN_2,
           Nec.AmtFederalIncomeTaxWithheld AS FEDTX_WH, Nec.AmtNonECompensation AS Non_Emp,
           Nec.AmtTaxWithheldState01 AS STATETX1, Nec.AmtTaxWithheldState02 AS STATETX2,
           Nec.StateCode01 AS P_STATE1, Nec.StateCode02 AS P_STATE2,
           Nec.PayerStateCode01 AS P_STATEID1, Nec.PayerStateCode02 AS P_STATEID2,
           Nec.AmtIncomeState01 AS STATEINC1, Nec.AmtIncomeState02 AS STATEINC2,
           Nec.IsFinished AS FINISHED, Nec.Id, Nec.IsVoid,
           Nec.IsCorrected, Nec.IsEFile, Nec.IsStateFiling1, Nec.IsStateFiling2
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
           IrsFormData1099Nec AS Nec ON Recipient.Id = Nec.RecipientId
     WHERE Nec.IsFinished = 1
     ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
    COMMIT;"
    End Function
    ''' <summary>
    ''' Builds the 1099-PATR detail view on the same join chain and finished-only filter as the NEC
    ''' view, ordered by payer name, recipient TaxId, second name and first name. It renames
    ''' IsSecondTaxIdNoticed to IsSecondNoticed and exposes the OtherCredits text as OtherDesc.
    ''' Unlike the NEC and 1099-R views it has no IsEFile or form Id column, so code reading it
    ''' cannot pick out a single form row by key.
    ''' </summary>
    Public Shared Function CreateView1099Patr() As String
        ' This script has no BEGIN/COMMIT, so the drop and the create run as separate statements.
        Return "Drop View viewForm1099PatrPerRecipientPerFiler;
            CREATE VIEW viewForm1099PatrPerRecipientPerFiler AS
            SELECT Filer.Id AS COMPFEDID, FilerEntity.EntityName1 AS P_NAME, RecipientEntity.TaxId AS R_SSN,
               RecipientEntity.EntityName2 AS R_NAME2, RecipientEntity.PersNameFirst AS R_FNAME, p99.IsFinished AS FINISHED,
               FilerEntity.EntityName2 AS P_NAME2, FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
               FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
               FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
               FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip, FilerEntity.Phone,
               RecipientEntity.PersNameLast AS R_LNAME, Recipient.Id AS PERSID, RecipientEntity.AddressStreetLine1 AS RecAddress1,
               RecipientEntity.AddressStreetLine2 AS RecAddress2, RecipientEntity.AddressCity AS RecCity,
               RecipientEntity.AddressStateOrProvince AS RecState, RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
               RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX, p99.ClientId AS ID_CLIENT,
               p99.AccountNumber AS ACCT_NO, p99.IsSecondTaxIdNoticed AS IsSecondNoticed, p99.AmtPatronage AS Patronage,
               p99.AmtNonPatronage AS NonPatronage, p99.AmtPerUnit AS PerUnit, p99.AmtFederalTax AS FederalTax, p99.AmtRedemption AS Redemption,
               p99.AmtDomestic AS Domestic, p99.AmtQualifiedPayment AS QualifiedPayment, p99.AmtInvestment AS Investment, p99.AmtNonqualified AS AmtNonqualified,
               p99.AmtWorkCredit AS WorkCredit, p99.AmtAdjustment AS Adjustment, p99.AmtOtherCredits AS OtherCredits, p99.OtherCredits AS OtherDesc,
               p99.IsVoid, p99.IsCorrected, p99.IsCoop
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
               IrsFormData1099Patr AS p99 ON Recipient.Id = p99.RecipientId
         WHERE (p99.IsFinished = 1) 
         ORDER BY P_NAME,
                  R_SSN,
                  R_NAME2,
                  R_FNAME;"
    End Function
    ''' <summary>
    ''' Rebuilds IrsForm1099PatrTotals as one row per filer. The chain skips RecipientEntity and
    ''' lkupCountry, so a finished form whose recipient has no matching country row still counts
    ''' here but is missing from the PATR detail view. The totals can therefore cover more forms
    ''' than the detail view lists. Recipients under a filer that have no PATR form land in the NULL
    ''' IsFinished group and are not counted. For example, two finished forms of 100.00 and 50.25
    ''' plus one unfinished form give Patronage formatted from 150.25 and CountOfCOMPFEDID 2.
    ''' </summary>
    Public Shared Function ModifyView1099PatrTotals() As String
        ' Grouping includes Patr.IsFinished, so finished and unfinished forms fall into separate
        ' groups, and HAVING keeps only the finished group. A filer with no PATR rows gets a NULL
        ' IsFinished from the LEFT JOIN and is dropped as well. COUNT(*) counts the joined form
        ' rows in the group, so a filer with 3 finished forms gives 3, whether or not it has a
        ' phone. Printf returns text, so the totals come out as formatted strings rather than
        ' numbers.
        Return "BEGIN TRANSACTION;
			DROP VIEW IrsForm1099PatrTotals;
            CREATE VIEW IrsForm1099PatrTotals AS
            SELECT Filer.Id, FilerEntity.EntityName1 AS P_NAME, Patr.IsFinished AS FINISHED, FilerEntity.EntityName2 AS P_NAME2, 
                    FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID, Printf(" + DecimalString + ", SUM(Patr.AmtPatronage)) AS Patronage, 
                    Printf(" + DecimalString + ", SUM(Patr.AmtNonPatronage)) AS NonPatronage, Printf(" + DecimalString + ", SUM(Patr.AmtPerUnit)) AS PerUnit, 
                    Printf(" + DecimalString + ", SUM(Patr.AmtFederalTax)) AS FederalTax, Printf(" + DecimalString + ", SUM(Patr.AmtRedemption)) AS Redemption, 
                    Printf(" + DecimalString + ", SUM(Patr.AmtDomestic)) AS Domestic, Printf(" + DecimalString + ", SUM(Patr.AmtQualifiedPayment)) AS QualifiedPayements, 
                    Printf(" + DecimalString + ", SUM(Patr.AmtInvestment)) AS Investment, Printf(" + DecimalString + ", SUM(Patr.AmtWorkCredit)) AS WorkCredit, 
                    Printf(" + DecimalString + ", SUM(Patr.AmtAdjustment)) AS Adjustment, Printf(" + DecimalString + ", SUM(Patr.AmtOtherCredits)) AS OtherCredits, 
                    Printf(" + DecimalString + ", SUM(Patr.AmtNonqualified)) AS AmtNonqualified, COUNT(*) AS CountOfCOMPFEDID
            FROM Filer INNER JOIN
                     Recipient ON Filer.Id = Recipient.FilerId INNER JOIN
                     BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id LEFT OUTER JOIN
                     IrsFormData1099Patr AS Patr ON Recipient.Id = Patr.RecipientId
            GROUP BY FilerEntity.EntityName1, FilerEntity.EntityName2, FilerEntity.CompOfficeCode, FilerEntity.TaxId, Patr.IsFinished, Filer.Id
            HAVING Patr.IsFinished = 1;
            COMMIT;"
    End Function
    ''' <summary>
    ''' Builds the 1099-R detail view with the same inner-join chain, finished filter and ordering
    ''' as the NEC view. It includes the form Id and IsEFile, and it passes the state and local
    ''' pairs (1 and 2) through unchanged.
    ''' </summary>
    Public Shared Function CreateView1099R() As String
        ' ifnull turns a NULL PaymentDate into an empty string, so readers always get text in that
        ' column. The other columns pass through as stored, NULLs included. DecimalString appears
        ' in the totals scripts but not here, because these amounts are not formatted.
        Return "BEGIN TRANSACTION;
            Drop View viewForm1099rPerRecipientPerFiler;
            CREATE VIEW viewForm1099rPerRecipientPerFiler AS
      SELECT Filer.Id AS COMPFEDID,
           FilerEntity.EntityName1 AS P_NAME, FilerEntity.EntityName2 AS P_NAME2,
           FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone,
           RecipientEntity.TaxId AS R_SSN, Recipient.Id AS PERSID,
           r99.ClientId AS ID_CLIENT, r99.IsFinished AS FINISHED,
           RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME,
           RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
           RecipientEntity.EntityName2 AS R_NAME2,
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           r99.AccountNumber AS ACCT_NO, r99.IsFATCA AS FATCA, ifnull(r99.PaymentDate, '') AS PaymentDate, 
           r99.AmtGrossDistribution, r99.AmtTaxable, r99.IsNotDetermined, r99.IsTotalDistribution,
           r99.AmtCapitalGain, r99.AmtFederalTax, r99.AmtInsurance, r99.AmtSecurities,
           r99.DistributionCode, r99.IsIRASEPSIMPLE, r99.AmtOther, r99.PercentOther,
           r99.YourPercentage, r99.AmtTotalContribution, r99.AmtToIRR, r99.FirstYearOfRoth,
           r99.StateTaxWithheld1, r99.StateTaxWithheld2, r99.State1, r99.State2, r99.StateIdNo1, r99.StateIdNo2,
           r99.StateDistribution1, r99.StateDistribution2, r99.LocalTaxWithheld1, r99.LocalTaxWithheld2,
           r99.Local1, r99.Local2, r99.LocalDistribution1, r99.LocalDistribution2,
           r99.IsVoid, r99.IsCorrected, r99.IsEFile, r99.Id 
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
           IrsFormData1099R AS r99 ON Recipient.Id = r99.RecipientId
     WHERE r99.IsFinished = 1 
     ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
    COMMIT;"
    End Function
    ''' <summary>
    ''' Builds the 1099-S detail view with the standard chain, finished filter and ordering. Each
    ''' finished form gives one row with its gross proceeds, three description lines, real estate
    ''' tax and flags.
    ''' </summary>
    Public Shared Function CreateView1099S() As String
        ' A NULL ClosingDate is returned as an empty string through ifnull. The filer and
        ' recipient zip columns still become NULL if either the country code or the postal code is
        ' NULL.
        Return "BEGIN TRANSACTION;
            Drop View viewForm1099sPerRecipientPerFiler;
            CREATE VIEW viewForm1099sPerRecipientPerFiler AS
    SELECT Filer.Id AS COMPFEDID,
           FilerEntity.TaxId AS FEDERALID,
           FilerEntity.EntityName1 AS P_NAME, FilerEntity.EntityName2 AS P_NAME2,
           FilerEntity.CompOfficeCode AS Location,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone,
           RecipientEntity.TaxId AS R_SSN,
           RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME,
           RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
           RecipientEntity.EntityName2 AS R_NAME2, Recipient.Id AS PERSID,
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           s99.IsFinished AS FINISHED, s99.ClientId AS ID_CLIENT, s99.AccountNumber AS ACCT_NO,
           ifnull(s99.ClosingDate, '') AS ClosingDate, s99.AmtGrossProceeds,
           s99.Description1, s99.Description2, s99.Description3,
           s99.IsServices, s99.IsForeigner, s99.AmtRealEstateTax,
           s99.IsVoid, s99.IsCorrected, s99.IsEFile, s99.Id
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
           IrsFormData1099S AS s99 ON Recipient.Id = s99.RecipientId
     WHERE s99.IsFinished = 1 
     ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;
    COMMIT;"
    End Function
    ''' <summary>
    ''' Rebuilds IrsForm5498esaTotals with one row per filer that has finished 5498-ESA forms. It
    ''' sums only AmtESA and AmtRollover, each passed through printf with the DecimalString format
    ''' spliced in unquoted. That text must itself be valid SQL, such as a quoted format literal.
    ''' Like the PATR totals it skips RecipientEntity and lkupCountry, so it can count forms that
    ''' the recipient-based views would exclude. Two finished forms of 1000 and 500 give AmtESA
    ''' formatted from 1500 and a count of 2.
    ''' </summary>
    Public Shared Function ModifyView5498EsaTotals() As String
        ' This follows the same pattern as the PATR totals. Grouping on esa98.IsFinished with
        ' HAVING = 1 leaves only finished forms. Filers with no ESA rows drop out because the LEFT
        ' JOIN gives them NULL. The count is the number of joined finished form rows for the
        ' filer.
        Return "BEGIN TRANSACTION;
				DROP VIEW IrsForm5498esaTotals;;
                CREATE VIEW IrsForm5498esaTotals AS
                SELECT Filer.Id, FilerEntity.EntityName1 AS P_NAME, esa98.IsFinished AS FINISHED, FilerEntity.EntityName2 AS P_NAME2,
                    FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID, Printf(" + DecimalString + ", SUM(esa98.AmtESA)) AS AmtESA, 
                    Printf(" + DecimalString + ", SUM(esa98.AmtRollover)) AS Rollover, COUNT(*) AS CountOfCOMPFEDID
              FROM Filer
                   INNER JOIN
                   Recipient ON Filer.Id = Recipient.FilerId
                   INNER JOIN
                   BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
                   LEFT OUTER JOIN
                   IrsFormData5498Esa AS esa98 ON Recipient.Id = esa98.RecipientId
             GROUP BY FilerEntity.EntityName1, FilerEntity.EntityName2, FilerEntity.CompOfficeCode, FilerEntity.TaxId, esa98.IsFinished, Filer.Id
             HAVING esa98.IsFinished = 1;
            COMMIT;"
    End Function
    ''' <summary>
    ''' Builds the W-2G detail view with the standard chain, finished filter and ordering. ifnull
    ''' maps a NULL DateWon to an empty string. Several amounts are renamed (ReportWinnings,
    ''' FederalTax, WagerWinnings), while the state and local fields keep their table names. There
    ''' is no IsEFile or form Id column.
    ''' </summary>
    Public Shared Function CreateViewW2G() As String
        ' Like the PATR script, this one has no transaction wrapper, so the DROP and CREATE are
        ' committed separately.
        Return "DROP VIEW viewFormW2gPerRecipientPerFiler;
            CREATE VIEW viewFormW2gPerRecipientPerFiler AS
            SELECT Filer.Id AS COMPFEDID, FilerEntity.EntityName1 AS P_NAME,
            RecipientEntity.TaxId AS R_SSN, RecipientEntity.EntityName2 AS R_NAME2,
            RecipientEntity.PersNameFirst AS R_FNAME, w2g.IsFinished AS FINISHED,
            FilerEntity.EntityName2 AS P_NAME2, FilerEntity.CompOfficeCode AS Location,
            FilerEntity.TaxId AS FEDERALID, FilerEntity.AddressStreetLine1 AS P_ADDRLN1,
            FilerEntity.AddressStreetLine2 AS P_ADDRLN2, FilerEntity.AddressCity AS FilerCity,
            FilerEntity.AddressStateOrProvince AS FilerState, 
            FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
            FilerEntity.Phone, RecipientEntity.PersNameLast AS R_LNAME, Recipient.Id AS PERSID,
            RecipientEntity.AddressStreetLine1 AS RecAddress1,
            RecipientEntity.AddressStreetLine2 AS RecAddress2,
            RecipientEntity.AddressCity AS RecCity,
            RecipientEntity.AddressStateOrProvince AS RecState,
            RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
            RecipientEntity.PersNameMiddle AS R_MNAME,
            RecipientEntity.PersNameSuffix AS R_SUFFIX, w2g.ClientId AS ID_CLIENT,
            w2g.AmtReportWinnings AS ReportWinnings,
            ifnull(w2g.DateWon, '') AS DateWon,
            w2g.WagerType, w2g.AmtFederalTax AS FederalTax,
            w2g.TransactionName, w2g.RaceName, w2g.AmtWagerWinnings AS WagerWinnings,
            w2g.CashierNumber, w2g.WindowNumber, w2g.FirstId, w2g.SecondId,
            w2g.StateName, w2g.StateId, w2g.StateWinnings, w2g.StateTaxWithheld,
            w2g.LocalWinnings, w2g.LocalTaxWithheld, w2g.LocalName,
            w2g.IsVoid, w2g.IsCorrected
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
            IrsFormDataW2g AS w2g ON Recipient.Id = w2g.RecipientId
        WHERE w2g.IsFinished = 1 
        ORDER BY P_NAME, R_SSN, R_NAME2, R_FNAME;"
    End Function
    ''' <summary>
    ''' Builds the W-2 detail view. It adds the filer's CompKindOfPayer and CompKindOfEmployer
    ''' columns and exposes ControlNo under the ACCT_NO name used by other views. Unlike the other
    ''' detail views it selects no R_NAME2 and sorts by payer name, recipient TaxId and first name
    ''' only. Recipients with the same TaxId may therefore appear in any relative order.
    ''' </summary>
    Public Shared Function CreateViewW2() As String
        ' The box 12 codes A to D come with their amounts and year columns, and the state and
        ' local data come as two fixed slots each. There is no IsCorrected column here, while
        ' IsStateFiling1 and IsStateFiling2 are included as in the NEC view.
        Return "BEGIN TRANSACTION;
        Drop View viewFormW2PerRecipientPerFiler;
        CREATE VIEW viewFormW2PerRecipientPerFiler AS
        SELECT Filer.Id AS COMPFEDID, 
           FilerEntity.EntityName1 AS P_NAME,FilerEntity.EntityName2 AS P_NAME2,
           FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
           FilerEntity.AddressCity AS FilerCity, FilerEntity.AddressStateOrProvince AS FilerState,
           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
           FilerEntity.Phone, FilerEntity.CompKindOfPayer, Filerentity.CompKindOfEmployer,
           RecipientEntity.TaxId AS R_SSN,
           RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME,
           RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
           Recipient.Id AS PERSID,
           RecipientEntity.AddressStreetLine1 AS RecAddress1, RecipientEntity.AddressStreetLine2 AS RecAddress2,
           RecipientEntity.AddressCity AS RecCity, RecipientEntity.AddressStateOrProvince AS RecState,
           RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
           W2.IsFinished AS FINISHED, W2.ClientId AS ID_CLIENT, W2.ControlNo AS ACCT_NO,
           W2.AmtWages AS Wages, W2.AmtFedIncomeTWH AS FEDTX_WH, W2.AmtSSWages AS SS_WAGES,
           W2.AmtSSTWH AS SSTX_WH, W2.AmtMedicareWagesTips AS MED_WAGES, W2.AmtMedicareTWH AS MEDTX_WH,
           W2.AmtSSTips AS SS_TIPS, W2.AmtAllocatedTips AS ALLOC_TIPS,
           W2.AmtDependentCareBenefits AS DEP_BENF, W2.AmtNonqualifiedPlans AS NON_PLAN,
           W2.VerificationCode,
           W2.CodeA, W2.CodeB, W2.CodeC, W2.CodeD, W2.AmtA, W2.AmtB, W2.AmtC, W2.AmtD,
           W2.CodeAyear, W2.CodeBYear, W2.CodeCYear, W2.CodeDYear,
           W2.IsStatutoryEmployee, W2.IsRetirementPlan, W2.IsThirdPartySickPay,
           W2.OtherLine1, W2.OtherAmtLine1, W2.OtherLine2, W2.OtherAmtLine2, W2.OtherLine3, W2.OtherAmtLine3,
           W2.StateCode1, W2.StateCode2, W2.StateId1, W2.StateId2,
           W2.AmtStateWages1, W2.AmtStateWages2, W2.AmtStateIncome1, W2.AmtStateIncome2,
           W2.AmtLocalWages1, W2.AmtLocalWages2, W2.AmtLocalIncome1, W2.AmtLocalIncome2,
           W2.LocalityName1, W2.LocalityName2,
           W2.IsVoid, W2.IsEFile, W2.Id, W2.IsStateFiling1, W2.IsStateFiling2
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
           IrsFormDataW2 AS W2 ON Recipient.Id = W2.RecipientId
     WHERE W2.IsFinished = 1
     ORDER BY P_NAME, R_SSN, R_FNAME;
    COMMIT;"
    End Function
    ''' <summary>
    ''' Lists every filer that has a BusinessEntity row, one row per filer, with lower-case aliases
    ''' for the address and contact columns. It joins no Recipient or form table and no lkupCountry,
    ''' so filers with no recipients or an unknown country still appear. zip is the raw postal code,
    ''' and CountryCode is a separate column rather than the combined text used in the form views.
    ''' </summary>
    Public Shared Function CreateViewFilers() As String
        ' Type and Kind carry CompKindOfPayer and CompKindOfEmployer under shorter names. This
        ' script also runs without BEGIN/COMMIT.
        Return "DROP VIEW vwFilers;
        CREATE VIEW vwFilers AS
            SELECT Filer.Id,
           BusinessEntity.TaxId,
           BusinessEntity.EntityName1 AS name1,
           BusinessEntity.EntityName2 AS name2,
           BusinessEntity.AddressStreetLine1 AS address1,
           BusinessEntity.AddressStreetLine2 AS address2,
           BusinessEntity.AddressCity AS city,
           BusinessEntity.AddressStateOrProvince AS state,
           businessEntity.AddressCountryCode AS CountryCode,
           BusinessEntity.AddressPostalCode AS zip,
           BusinessEntity.CompOfficeCode AS location,
           BusinessEntity.CompKindOfPayer AS Type,
           BusinessEntity.CompKindOfEmployer AS Kind,
           BusinessEntity.CompContactName AS contactname,
           BusinessEntity.Phone,
           BusinessEntity.CompContactEmail,
           BusinessEntity.Fax AS EmployerFaxNum
      FROM Filer
           INNER JOIN
           BusinessEntity ON Filer.FilerEntityId = BusinessEntity.Id;"
    End Function
End Class
