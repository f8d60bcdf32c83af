' Builds SQL text for form data kept in Filer, Recipient, BusinessEntity and IrsFormData tables,
' and returns it as strings for callers to run. No method opens a connection or runs anything, and
' no state is shared between them. The W-2c method puts caller values into the text, doubling
' single quotes in string values. The other three take no input and always return the same text.
' The two view builders each drop a view and then recreate it, so the view holds the current
' definition after a successful run.
Partial Public Class QueryBuilder

    ''' <summary>
    ''' Only filerId, yearCorrect, statecodeCorrect and statecode appear in the returned text. ByRef
    ''' has no effect here because none of the arguments is assigned. filerId is an Integer, so it
    ''' is concatenated unquoted. The three strings are quoted after Replace doubles each single
    ''' quote, so a value such as O'Neil becomes 'O''Neil' and stays one SQL literal. Comparisons
    ''' are exact text matches on the corrected year and both state codes.
    ''' </summary>
    Public Shared Function GetW3CTaxStatesByFilerForPrint(ByRef filerId As Integer, ByRef statecode As String, ByRef stateid As String,
                                                           ByRef statecodeCorrect As String, ByRef stateidCorrect As String, ByRef yearCorrect As String) As String
        ' The CTE unions state slot 1 and slot 2 of every W-2c row for the filer and corrected
        ' year into one set of columns, so each form can contribute two rows. The union runs
        ' before the state filter, so either slot can match. For example, a form with slot 1 wages
        ' reported 1000 and slot 2 wages reported 500, both with corrected and reported code CA,
        ' gives StateWagesTotalReported 1500 for CA/CA. SUM skips nulls. If no row matches the
        ' codes, the result has no rows.
        Return "with w2cstates as (select w2c.StateCode1Correct as StateCodeCorrect, w2c.StateId1Correct as StateIdCorrect,
            w2c.StateCode1Reported as StateCodeReported, w2c.StateId1Reported as StateIdReported, 
            w2c.AmtStateWages1Reported as StateWagesReported, w2c.AmtStateTax1Reported as StateTaxReported, 
            w2c.AmtLocalWages1Reported as LocalWagesReported, w2c.AmtLocalTax1Reported as LocalTaxReported, 
            w2c.AmtStateWages1Correct as StateWagesCorrect, w2c.AmtStateTax1Correct as StateTaxCorrect, 
            w2c.AmtLocalWages1Correct as LocalWagesCorrect, w2c.AmtLocalTax1Correct as LocalTaxCorrect
            from Filer f inner join Recipient r on r.FilerId = f.Id inner join IrsFormDataw2c w2c 
            on r.Id = w2c.RecipientId where f.Id = " & filerId & " and w2c.YearCorrected = '" & Replace(yearCorrect, "'", "''") & "' 
            union all
            select w2c.StateCode2Correct as StateCodeCorrect, w2c.StateId2Correct as StateIdCorrect, 
            w2c.StateCode2Reported as StateCodeReported, w2c.StateId2Reported as StateIdReported,
            w2c.AmtStateWages2Reported as StateWagesReported, w2c.AmtStateTax2Reported as StateTaxReported, 
            w2c.AmtLocalWages2Reported as LocalWagesReported, w2c.AmtLocalTax2Reported as LocalTaxReported, 
            w2c.AmtStateWages2Correct as StateWagesCorrect, w2c.AmtStateTax2Correct as StateTaxCorrect, 
            w2c.AmtLocalWages2Correct as LocalWagesCorrect, w2c.AmtLocalTax2Correct as LocalTaxCorrect 
            from Filer f inner join Recipient r on r.FilerId = f.Id inner join IrsFormDataw2c w2c 
            on r.Id = w2c.RecipientId where f.Id = " & filerId & " and w2c.YearCorrected = '" & Replace(yearCorrect, "'", "''") & "' 
            ) 		
            select StateCodeCorrect, StateIdCorrect, StateCodeReported, StateIdReported, 
            SUM(StateWagesReported) as StateWagesTotalReported, SUM(StateTaxReported) as StateTaxTotalReported, 
            SUM(LocalWagesReported) as LocalWagesTotalReported, SUM(LocalTaxReported) as LocalTaxTotalReported, 
            SUM(StateWagesCorrect) as StateWagesTotalCorrect, SUM(StateTaxCorrect) as StateTaxTotalCorrect, 
            SUM(LocalWagesCorrect) as LocalWagesTotalCorrect, SUM(LocalTaxCorrect) as LocalTaxTotalCorrect 
            from w2cstates 
            where StateCodeCorrect = '" & Replace(statecodeCorrect, "'", "''") & "' and StateCodeReported = '" & Replace(statecode, "'", "''") & "' 
            group by StateCodeCorrect, StateCodeReported;"
    End Function

    ''' <summary>
    ''' Returns a fixed query that reads only the CurrentAge column of IrsFormData1095C. If the
    ''' table or that column does not exist, the database rejects the query when it runs, so whether
    ''' it runs without error shows whether the column is present.
    ''' </summary>
    Public Shared Function Check1095Ctable() As String
        Return "Select CurrentAge from IrsFormData1095C;"
    End Function

    ''' <summary>
    ''' Returns a script that replaces viewForm1095BPerRecipientPerFiler. The view gives one row per
    ''' finished 1095-B record, with filer and recipient names and addresses and the
    ''' covered-individual blocks 23 through 40.
    ''' </summary>
    Public Shared Function CreateView1095B() As String
        ' BEGIN TRANSACTION and COMMIT wrap the drop and create so they are applied together. The
        ' view joins BusinessEntity twice, once as the recipient and once as the filer, through
        ' Recipient and Filer. Because every join is inner, a recipient with no 1095-B row, or a
        ' record whose filer entity is missing, does not appear. Only rows with IsFinished = 1 are
        ' kept. The || operator builds the zip columns from the country code, a comma and two
        ' spaces, and the postal code, so US and 12345 give "US,  12345". Each block from 23
        ' through 40 has the same shape: name parts, TIN, a date of birth passed through IfNull so
        ' null becomes an empty string, an all-months flag and twelve month flags. b95.Id is
        ' returned twice, as Id and as IdTax. Rows are ordered by filer name, then recipient first
        ' name, then recipient TIN.
        Return "BEGIN TRANSACTION;
				DROP VIEW viewForm1095BPerRecipientPerFiler;
                CREATE VIEW viewForm1095BPerRecipientPerFiler AS
                SELECT b95.Id, Filer.Id AS COMPFEDID, FilerEntity.EntityName1 AS P_NAME,
                   FilerEntity.EntityName2 AS P_NAME2, FilerEntity.CompOfficeCode AS Location,
                   FilerEntity.TaxId AS FEDERALID, FilerEntity.AddressStreetLine1 AS P_ADDRLN1,
                   FilerEntity.AddressStreetLine2 AS P_ADDRLN2, FilerEntity.AddressCity AS FilerCity,
                   FilerEntity.AddressStateOrProvince AS FilerState,
                   FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
                   FilerEntity.Phone,
                   RecipientEntity.TaxId AS R_SSN, RecipientEntity.EntityName2 AS R_NAME2,
                   RecipientEntity.PersNameFirst AS R_FNAME, RecipientEntity.PersNameLast AS R_LNAME,
                   RecipientEntity.PersNameMiddle AS R_MNAME, RecipientEntity.PersNameSuffix AS R_SUFFIX,
                   Recipient.Id AS PERSID, RecipientEntity.AddressStreetLine1 AS RecAddress1,
                   RecipientEntity.AddressStreetLine2 AS RecAddress2, RecipientEntity.AddressCity AS RecCity,
                   RecipientEntity.AddressStateOrProvince AS RecState,
                   RecipientEntity.AddressCountryCode || ',  ' || RecipientEntity.AddressPostalCode AS RecZip,
                   IfNull(b95.RecipientDob, '') AS RecipientDob, b95.OriginCoverage,
                   b95.EmployerName, b95.EmployerEin, b95.EmployerStreet, b95.EmployerCity,
                   b95.EmployerState, b95.EmployerPostal,
                   b95.L23_FirstName, b95.L23_MI, b95.L23_LastName, b95.L23_Suffix, b95.L23_TIN, ifnull(b95.L23_Dob, '') AS L23_Dob,
                   b95.Is23AllMonths, b95.Is23Jan, b95.Is23Feb, b95.Is23Mar, b95.Is23April, b95.Is23May, b95.Is23June,
                   b95.Is23July, b95.Is23Aug, b95.Is23Sep, b95.Is23Oct, b95.Is23Nov, b95.Is23Dec,
                   b95.L24_FirstName, b95.L24_MI, b95.L24_LastName, b95.L24_Suffix, b95.L24_TIN, IfNull(b95.L24_Dob, '') AS L24_Dob,
                   b95.Is24AllMonths, b95.Is24Jan, b95.Is24Feb, b95.Is24Mar, b95.Is24April, b95.Is24May, b95.Is24June,
                   b95.Is24July, b95.Is24Aug, b95.Is24Sep, b95.Is24Oct, b95.Is24Nov, b95.Is24Dec,
                   b95.L25_FirstName, b95.L25_MI, b95.L25_LastName, b95.L25_Suffix, b95.L25_TIN, IfNull(b95.L25_Dob, '') AS L25_Dob,
                   b95.Is25AllMonths, b95.Is25Jan, b95.Is25Feb, b95.Is25Mar, b95.Is25April, b95.Is25May, b95.Is25June,
                   b95.Is25July, b95.Is25Aug, b95.Is25Sep, b95.Is25Oct, b95.Is25Nov, b95.Is25Dec,
                   b95.L26_FirstName, b95.L26_MI, b95.L26_LastName, b95.L26_Suffix, b95.L26_TIN, IfNull(b95.L26_Dob, '') AS L26_Dob,
                   b95.Is26AllMonths, b95.Is26Jan, b95.Is26Feb, b95.Is26Mar, b95.Is26April, b95.Is26May, b95.Is26June,
                   b95.Is26July, b95.Is26Aug, b95.Is26Sep, b95.Is26Oct, b95.Is26Nov, b95.Is26Dec,
                   b95.L27_FirstName, b95.L27_MI, b95.L27_LastName, b95.L27_Suffix, b95.L27_TIN, IfNull(b95.L27_Dob, '') AS L27_Dob,
                   b95.Is27AllMonths, b95.Is27Jan, b95.Is27Feb, b95.Is27Mar, b95.Is27April, b95.Is27May, b95.Is27June,
                   b95.Is27July, b95.Is27Aug, b95.Is27Sep, b95.Is27Oct, b95.Is27Nov, b95.Is27Dec,
                   b95.L28_FirstName, b95.L28_MI, b95.L28_LastName, b95.L28_Suffix, b95.L28_TIN, IfNull(b95.L28_Dob, '') AS L28_Dob,
                   b95.Is28AllMonths, b95.Is28Jan, b95.Is28Feb, b95.Is28Mar, b95.Is28April, b95.Is28May, b95.Is28June,
                   b95.Is28July, b95.Is28Aug, b95.Is28Sep, b95.Is28Oct, b95.Is28Nov, b95.Is28Dec,
                   b95.L29_FirstName, b95.L29_MI, b95.L29_LastName, b95.L29_Suffix, b95.L29_TIN, IfNull(b95.L29_Dob, '') AS L29_Dob,
                   b95.Is29AllMonths, b95.Is29Jan, b95.Is29Feb, b95.Is29Mar, b95.Is29April, b95.Is29May, b95.Is29June,
                   b95.Is29July, b95.Is29Aug, b95.Is29Sep, b95.Is29Oct, b95.Is29Nov, b95.Is29Dec,
                   b95.L30_FirstName, b95.L30_MI, b95.L30_LastName, b95.L30_Suffix, b95.L30_TIN, IfNull(b95.L30_Dob, '') AS L30_Dob,
                   b95.Is30AllMonths, b95.Is30Jan, b95.Is30Feb, b95.Is30Mar, b95.Is30April, b95.Is30May, b95.Is30June,
                   b95.Is30July, b95.Is30Aug, b95.Is30Sep, b95.Is30Oct, b95.Is30Nov, b95.Is30Dec,
                   b95.L31_FirstName, b95.L31_MI, b95.L31_LastName, b95.L31_Suffix, b95.L31_TIN, IfNull(b95.L31_Dob, '') AS L31_Dob,
                   b95.Is31AllMonths, b95.Is31Jan, b95.Is31Feb, b95.Is31Mar, b95.Is31April, b95.Is31May, b95.Is31June,
                   b95.Is31July, b95.Is31Aug, b95.Is31Sep, b95.Is31Oct, b95.Is31Nov, b95.Is31Dec,
                   b95.L32_FirstName, b95.L32_MI, b95.L32_LastName, b95.L32_Suffix, b95.L32_TIN, IfNull(b95.L32_Dob, '') AS L32_Dob,
                   b95.Is32AllMonths, b95.Is32Jan, b95.Is32Feb, b95.Is32Mar, b95.Is32April, b95.Is32May, b95.Is32June,
                   b95.Is32July, b95.Is32Aug, b95.Is32Sep, b95.Is32Oct, b95.Is32Nov, b95.Is32Dec,
                   b95.L33_FirstName, b95.L33_MI, b95.L33_LastName, b95.L33_Suffix, b95.L33_TIN, IfNull(b95.L33_Dob, '') AS L33_Dob,
                   b95.Is33AllMonths, b95.Is33Jan, b95.Is33Feb, b95.Is33Mar, b95.Is33April, b95.Is33May, b95.Is33June,
                   b95.Is33July, b95.Is33Aug, b95.Is33Sep, b95.Is33Oct, b95.Is33Nov, b95.Is33Dec,
                   b95.L34_FirstName, b95.L34_MI, b95.L34_LastName, b95.L34_Suffix, b95.L34_TIN, IfNull(b95.L34_Dob, '') AS L34_Dob,
                   b95.Is34AllMonths, b95.Is34Jan, b95.Is34Feb, b95.Is34Mar, b95.Is34April, b95.Is34May, b95.Is34June,
                   b95.Is34July, b95.Is34Aug, b95.Is34Sep, b95.Is34Oct, b95.Is34Nov, b95.Is34Dec,
                   b95.L35_FirstName, b95.L35_MI, b95.L35_LastName, b95.L35_Suffix, b95.L35_TIN, IfNull(b95.L35_Dob, '') AS L35_Dob,
                   b95.Is35AllMonths, b95.Is35Jan, b95.Is35Feb, b95.Is35Mar, b95.Is35April, b95.Is35May, b95.Is35June,
                   b95.Is35July, b95.Is35Aug, b95.Is35Sep, b95.Is35Oct, b95.Is35Nov, b95.Is35Dec,
                   b95.L36_FirstName, b95.L36_MI, b95.L36_LastName, b95.L36_Suffix, b95.L36_TIN, IfNull(b95.L36_Dob, '') AS L36_Dob,
                   b95.Is36AllMonths, b95.Is36Jan, b95.Is36Feb, b95.Is36Mar, b95.Is36April, b95.Is36May, b95.Is36June,
                   b95.Is36July, b95.Is36Aug, b95.Is36Sep, b95.Is36Oct, b95.Is36Nov, b95.Is36Dec,
                   b95.L37_FirstName, b95.L37_MI, b95.L37_LastName, b95.L37_Suffix, b95.L37_TIN, IfNull(b95.L37_Dob, '') AS L37_Dob,
                   b95.Is37AllMonths, b95.Is37Jan, b95.Is37Feb, b95.Is37Mar, b95.Is37April, b95.Is37May, b95.Is37June,
                   b95.Is37July, b95.Is37Aug, b95.Is37Sep, b95.Is37Oct, b95.Is37Nov, b95.Is37Dec,
                   b95.L38_FirstName, b95.L38_MI, b95.L38_LastName, b95.L38_Suffix, b95.L38_TIN, IfNull(b95.L38_Dob, '') AS L38_Dob,
                   b95.Is38AllMonths, b95.Is38Jan, b95.Is38Feb, b95.Is38Mar, b95.Is38April, b95.Is38May, b95.Is38June,
                   b95.Is38July, b95.Is38Aug, b95.Is38Sep, b95.Is38Oct, b95.Is38Nov, b95.Is38Dec,
                   b95.L39_FirstName, b95.L39_MI, b95.L39_LastName, b95.L39_Suffix, b95.L39_TIN, IfNull(b95.L39_Dob, '') AS L39_Dob,
                   b95.Is39AllMonths, b95.Is39Jan, b95.Is39Feb, b95.Is39Mar, b95.Is39April, b95.Is39May, b95.Is39June,
                   b95.Is39July, b95.Is39Aug, b95.Is39Sep, b95.Is39Oct, b95.Is39Nov, b95.Is39Dec,
                   b95.L40_FirstName, b95.L40_MI, b95.L40_LastName, b95.L40_Suffix, b95.L40_TIN, IfNull(b95.L40_Dob, '') AS L40_Dob,
                   b95.Is40AllMonths, b95.Is40Jan, b95.Is40Feb, b95.Is40Mar, b95.Is40April, b95.Is40May, b95.Is40June,
                   b95.Is40July, b95.Is40Aug, b95.Is40Sep, b95.Is40Oct, b95.Is40Nov, b95.Is40Dec,
                   b95.IsVoid, b95.IsCorrected, b95.IsPrinted, b95.ClientId, b95.IsEFile, b95.Id AS IdTax, b95.IsFinished
              FROM BusinessEntity AS RecipientEntity
                   INNER JOIN
                   Recipient ON RecipientEntity.Id = Recipient.RecipientEntityId
                   INNER JOIN
                   Filer ON Recipient.FilerId = Filer.Id
                   INNER JOIN
                   BusinessEntity AS FilerEntity ON Filer.FilerEntityId = FilerEntity.Id
                   INNER JOIN
                   IrsFormData1095B AS b95 ON Recipient.Id = b95.RecipientId
             WHERE (b95.IsFinished = 1) 
             ORDER BY P_NAME, R_FNAME, R_SSN;
			COMMIT;"
    End Function

    ''' <summary>
    ''' Returns a script that replaces viewForm1094BPerRecipientPerFiler. Unlike the 1095-B script,
    ''' it has no transaction around the drop and create. The view gives one row for each
    ''' IrsFormData1094B record joined to its filer's entity data.
    ''' </summary>
    Public Shared Function CreateView1094B() As String
        ' FilerState is the Name from lkupStateOrProvince, found by matching the entity's
        ' AddressStateOrProvince code, not the stored code itself. Because that join is inner, a
        ' filer whose state code has no lookup row does not appear. The same applies to a filer
        ' with no 1094-B record. FilerZip is built the same way as in the 1095-B view. Rows are
        ' sorted by filer name.
        Return "DROP VIEW viewForm1094BPerRecipientPerFiler;
                CREATE VIEW viewForm1094BPerRecipientPerFiler AS
                    SELECT Filer.Id AS COMPFEDID,
                           FilerEntity.EntityName1 AS P_NAME, FilerEntity.EntityName2 AS P_NAME2,
                           FilerEntity.CompOfficeCode AS Location, FilerEntity.TaxId AS FEDERALID,
                           FilerEntity.AddressStreetLine1 AS P_ADDRLN1, FilerEntity.AddressStreetLine2 AS P_ADDRLN2,
                           FilerEntity.AddressCity AS FilerCity, FilerState.Name AS FilerState,
                           FilerEntity.AddressCountryCode || ',  ' || FilerEntity.AddressPostalCode AS FilerZip,
                           FilerEntity.Phone, t94b.TotalFormCount, t94b.ContactTitle, FilerEntity.CompContactName, t94b.FILING
                      FROM BusinessEntity AS FilerEntity
                           INNER JOIN
                           Filer ON FilerEntity.Id = Filer.FilerEntityId
                           INNER JOIN
                           lkupStateOrProvince AS FilerState ON FilerEntity.AddressStateOrProvince = FilerState.StateOrProvinceCode
                           INNER JOIN
                           IrsFormData1094B AS t94b ON Filer.Id = t94b.FilerId
                     ORDER BY P_NAME;"
    End Function
End Class
