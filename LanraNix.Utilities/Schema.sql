-- Plain SQLite schema of the tables and columns that QueryBuilder's statements read.

CREATE TABLE BusinessEntity (
    Id INTEGER PRIMARY KEY, AddressCity, AddressCountryCode, AddressPostalCode,
    AddressStateOrProvince, AddressStreetLine1, AddressStreetLine2, CompContactEmail,
    CompContactName, CompKindOfEmployer, CompKindOfPayer, CompOfficeCode, EntityName1, EntityName2,
    Fax, PersNameFirst, PersNameLast, PersNameMiddle, PersNameSuffix, Phone, TaxId
);
CREATE TABLE Filer (
    Id INTEGER PRIMARY KEY, FilerEntityId
);
CREATE TABLE IrsFormData1094B (
    ContactTitle, FilerId, FILING, TotalFormCount
);
CREATE TABLE IrsFormData1095B (
    Id INTEGER PRIMARY KEY, ClientId, EmployerCity, EmployerEin, EmployerName, EmployerPostal,
    EmployerState, EmployerStreet, Is23AllMonths, Is23April, Is23Aug, Is23Dec, Is23Feb, Is23Jan,
    Is23July, Is23June, Is23Mar, Is23May, Is23Nov, Is23Oct, Is23Sep, Is24AllMonths, Is24April,
    Is24Aug, Is24Dec, Is24Feb, Is24Jan, Is24July, Is24June, Is24Mar, Is24May, Is24Nov, Is24Oct,
    Is24Sep, Is25AllMonths, Is25April, Is25Aug, Is25Dec, Is25Feb, Is25Jan, Is25July, Is25June,
    Is25Mar, Is25May, Is25Nov, Is25Oct, Is25Sep, Is26AllMonths, Is26April, Is26Aug, Is26Dec,
    Is26Feb, Is26Jan, Is26July, Is26June, Is26Mar, Is26May, Is26Nov, Is26Oct, Is26Sep,
    Is27AllMonths, Is27April, Is27Aug, Is27Dec, Is27Feb, Is27Jan, Is27July, Is27June, Is27Mar,
    Is27May, Is27Nov, Is27Oct, Is27Sep, Is28AllMonths, Is28April, Is28Aug, Is28Dec, Is28Feb,
    Is28Jan, Is28July, Is28June, Is28Mar, Is28May, Is28Nov, Is28Oct, Is28Sep, Is29AllMonths,
    Is29April, Is29Aug, Is29Dec, Is29Feb, Is29Jan, Is29July, Is29June, Is29Mar, Is29May, Is29Nov,
    Is29Oct, Is29Sep, Is30AllMonths, Is30April, Is30Aug, Is30Dec, Is30Feb, Is30Jan, Is30July,
    Is30June, Is30Mar, Is30May, Is30Nov, Is30Oct, Is30Sep, Is31AllMonths, Is31April, Is31Aug,
    Is31Dec, Is31Feb, Is31Jan, Is31July, Is31June, Is31Mar, Is31May, Is31Nov, Is31Oct, Is31Sep,
    Is32AllMonths, Is32April, Is32Aug, Is32Dec, Is32Feb, Is32Jan, Is32July, Is32June, Is32Mar,
    Is32May, Is32Nov, Is32Oct, Is32Sep, Is33AllMonths, Is33April, Is33Aug, Is33Dec, Is33Feb,
    Is33Jan, Is33July, Is33June, Is33Mar, Is33May, Is33Nov, Is33Oct, Is33Sep, Is34AllMonths,
    Is34April, Is34Aug, Is34Dec, Is34Feb, Is34Jan, Is34July, Is34June, Is34Mar, Is34May, Is34Nov,
    Is34Oct, Is34Sep, Is35AllMonths, Is35April, Is35Aug, Is35Dec, Is35Feb, Is35Jan, Is35July,
    Is35June, Is35Mar, Is35May, Is35Nov, Is35Oct, Is35Sep, Is36AllMonths, Is36April, Is36Aug,
    Is36Dec, Is36Feb, Is36Jan, Is36July, Is36June, Is36Mar, Is36May, Is36Nov, Is36Oct, Is36Sep,
    Is37AllMonths, Is37April, Is37Aug, Is37Dec, Is37Feb, Is37Jan, Is37July, Is37June, Is37Mar,
    Is37May, Is37Nov, Is37Oct, Is37Sep, Is38AllMonths, Is38April, Is38Aug, Is38Dec, Is38Feb,
    Is38Jan, Is38July, Is38June, Is38Mar, Is38May, Is38Nov, Is38Oct, Is38Sep, Is39AllMonths,
    Is39April, Is39Aug, Is39Dec, Is39Feb, Is39Jan, Is39July, Is39June, Is39Mar, Is39May, Is39Nov,
    Is39Oct, Is39Sep, Is40AllMonths, Is40April, Is40Aug, Is40Dec, Is40Feb, Is40Jan, Is40July,
    Is40June, Is40Mar, Is40May, Is40Nov, Is40Oct, Is40Sep, IsCorrected, IsEFile, IsFinished,
    IsPrinted, IsVoid, L23_Dob, L23_FirstName, L23_LastName, L23_MI, L23_Suffix, L23_TIN, L24_Dob,
    L24_FirstName, L24_LastName, L24_MI, L24_Suffix, L24_TIN, L25_Dob, L25_FirstName, L25_LastName,
    L25_MI, L25_Suffix, L25_TIN, L26_Dob, L26_FirstName, L26_LastName, L26_MI, L26_Suffix, L26_TIN,
    L27_Dob, L27_FirstName, L27_LastName, L27_MI, L27_Suffix, L27_TIN, L28_Dob, L28_FirstName,
    L28_LastName, L28_MI, L28_Suffix, L28_TIN, L29_Dob, L29_FirstName, L29_LastName, L29_MI,
    L29_Suffix, L29_TIN, L30_Dob, L30_FirstName, L30_LastName, L30_MI, L30_Suffix, L30_TIN, L31_Dob,
    L31_FirstName, L31_LastName, L31_MI, L31_Suffix, L31_TIN, L32_Dob, L32_FirstName, L32_LastName,
    L32_MI, L32_Suffix, L32_TIN, L33_Dob, L33_FirstName, L33_LastName, L33_MI, L33_Suffix, L33_TIN,
    L34_Dob, L34_FirstName, L34_LastName, L34_MI, L34_Suffix, L34_TIN, L35_Dob, L35_FirstName,
    L35_LastName, L35_MI, L35_Suffix, L35_TIN, L36_Dob, L36_FirstName, L36_LastName, L36_MI,
    L36_Suffix, L36_TIN, L37_Dob, L37_FirstName, L37_LastName, L37_MI, L37_Suffix, L37_TIN, L38_Dob,
    L38_FirstName, L38_LastName, L38_MI, L38_Suffix, L38_TIN, L39_Dob, L39_FirstName, L39_LastName,
    L39_MI, L39_Suffix, L39_TIN, L40_Dob, L40_FirstName, L40_LastName, L40_MI, L40_Suffix, L40_TIN,
    OriginCoverage, RecipientDob, RecipientId
);
CREATE TABLE IrsFormData1095C (
    CurrentAge
);
CREATE TABLE IrsFormData1098 (
    Id INTEGER PRIMARY KEY, AccountNumber, AcquisitionDate, AmtInsurance, AmtMortgageInterest,
    AmtOutstanding, AmtOverPaid, AmtPointPaid, ClientId, IsCorrected, IsEFile, IsFinished,
    IsSameAddress, IsVoid, NumberOfMortgage, OriginationDate, Other1, Other2, PropertyAddress1,
    PropertyAddress2, PropertyAddress3, PropertyDesc1, PropertyDesc2, PropertyDesc3, PropertyDesc4,
    RecipientId
);
CREATE TABLE IrsFormData1098t (
    Id INTEGER PRIMARY KEY, AccountNumber, AmtAdjustments, AmtAdjustPriorYear, AmtGrants, AmtRefund,
    AmtRelatedExpenses, AmtTuition, ClientId, IsAcademicPeriod, IsCorrected, IsEFile, IsFinished,
    IsGraduate, IsHalfTime, IsReportMethod, IsSolicitedTIN, IsVoid, RecipientId, ServiceProvider
);
CREATE TABLE IrsFormData1099b (
    Id INTEGER PRIMARY KEY, AccountNumber, AmtAggregateProfit, AmtBartering, AmtCost,
    AmtCurrentClosedContract, AmtCurrentOpenContract, AmtFederalTax, AmtMarketDiscount,
    AmtPriorOpenContract, AmtProceeds, AmtWashSales, ClientId, CUSIP, DateAcquired, DateSold,
    FORM8949Code, FORM8949CodeDescription, IsCollectibles, IsCorrected, IsEFile, IsFATCA,
    IsFinished, IsGrossProceeds, IsIrsReported, IsLongTerm, IsLossNotAllowed, IsNetProceeds,
    IsNoncovered, IsOrdinary, IsQOF, IsSecondTaxIdNoted, IsShortTerm, IsVoid, PropertyDescription,
    RecipientId, State1, State2, StateIdNo1, StateIdNo2, StateTaxWithheld1, StateTaxWithheld2
);
CREATE TABLE IrsFormData1099c (
    Id INTEGER PRIMARY KEY, AccountNumber, AmtDebt, AmtFairMarket, AmtInterest, ClientId,
    Description1, Description2, EventCode, EventDate, IsCorrected, IsEFile, IsFinished, IsLiable,
    IsVoid, RecipientId
);
CREATE TABLE IrsFormData1099Div (
    Id INTEGER PRIMARY KEY, AccountNumber, AmtBondInterest, AmtCashLiquidation, AmtCollectibles,
    AmtExemptInterest, AmtExpenses, AmtFederalTax, AmtForeignTax, AmtNonCashLiquidation,
    AmtNonDividend, AmtQualifiedDividends, AmtSec1202Gain, AmtSec1250Gain, AmtSection199A,
    AmtTotalCapital, AmtTotalDividends, ClientId, CountryPossession, IsCorrected, IsEFile, IsFATCA,
    IsFinished, IsSecondTaxIdNoted, IsVoid, RecipientId, State1, State2, StateIDNo1, StateIDNo2,
    StateTaxWithheld1, StateTaxWithheld2
);
CREATE TABLE IrsFormData1099G (
    AccountNumber, AmtAgriculture, AmtFederalTax, AmtGrants, AmtMarketGain, AmtRTAA,
    AmtStateRefunds, AmtUnemployment, Box2TaxYear, ClientId, IsCorrected, IsFinished,
    IsSecondTaxIdNoted, IsTradeIncome, IsVoid, RecipientId, State1, State2, StateIDNo1, StateIDNo2,
    StateTaxWithheld1, StateTaxWithheld2
);
CREATE TABLE IrsFormData1099Int (
    Id INTEGER PRIMARY KEY, AccountNumber, BondPremium, BondPremiumOnTaxExempt,
    BondPremiumOnTreasury, ClientId, EarlyWithdrawal, FederalIncome, ForeignOrUSpossession,
    ForeignTax, InterestIncome, Investment, IsCorrected, IsEFile, IsFATCA, IsFinished,
    IsSecondTaxIdNoted, IsVoid, MarketDiscount, PayerRTN, RecipientId, SpecifiedPrivate, State1,
    State2, StateIDNo1, StateIDNo2, StateTaxWithheld1, StateTaxWithheld2, TaxExempt,
    TaxExemptAndCUSIPNo, USSavingsAndTreas
);
CREATE TABLE IrsFormData1099Misc (
    Id INTEGER PRIMARY KEY, AccountNumber, AmtCropInsuranceProceeds, AmtExcessGoldParachutePmt,
    AmtFederalIncomeTaxWithheld, AmtFishingBoatProceeds, AmtGrossProceedsPaidAttorney,
    AmtIncomeState01, AmtIncomeState02, AmtMedicalPayments, AmtOtherIncome, AmtRent, AmtRoyalties,
    AmtSection409ADeferrals, AmtSection409AIncome, AmtSubstitutePayInLieuDivOrInt,
    AmtTaxWithheldState01, AmtTaxWithheldState02, ClientId, IsCorrected, IsEFile, IsFATCA,
    IsFinished, IsSecondTaxIdNoted, IsSoldResaleProducts5000Plus, IsStateFiling1, IsStateFiling2,
    IsVoid, PayerStateCode01, PayerStateCode02, RecipientId, StateCode01, StateCode02
);
CREATE TABLE IrsFormData1099Nec (
    Id INTEGER PRIMARY KEY, AccountNumber, AmtFederalIncomeTaxWithheld, AmtIncomeState01,
    AmtIncomeState02, AmtNonECompensation, AmtTaxWithheldState01, AmtTaxWithheldState02, ClientId,
    IsCorrected, IsEFile, IsFATCA, IsFinished, IsSecondTaxIdNoted, IsStateFiling1, IsStateFiling2,
    IsVoid, PayerStateCode01, PayerStateCode02, RecipientId, StateCode01, StateCode02
);
CREATE TABLE IrsFormData1099Patr (
    AccountNumber, AmtAdjustment, AmtDomestic, AmtFederalTax, AmtInvestment, AmtNonPatronage,
    AmtNonqualified, AmtOtherCredits, AmtPatronage, AmtPerUnit, AmtQualifiedPayment, AmtRedemption,
    AmtWorkCredit, ClientId, IsCoop, IsCorrected, IsFinished, IsSecondTaxIdNoticed, IsVoid,
    OtherCredits, RecipientId
);
CREATE TABLE IrsFormData1099R (
    Id INTEGER PRIMARY KEY, AccountNumber, AmtCapitalGain, AmtFederalTax, AmtGrossDistribution,
    AmtInsurance, AmtOther, AmtSecurities, AmtTaxable, AmtToIRR, AmtTotalContribution, ClientId,
    DistributionCode, FirstYearOfRoth, IsCorrected, IsEFile, IsFATCA, IsFinished, IsIRASEPSIMPLE,
    IsNotDetermined, IsTotalDistribution, IsVoid, Local1, Local2, LocalDistribution1,
    LocalDistribution2, LocalTaxWithheld1, LocalTaxWithheld2, PaymentDate, PercentOther,
    RecipientId, State1, State2, StateDistribution1, StateDistribution2, StateIdNo1, StateIdNo2,
    StateTaxWithheld1, StateTaxWithheld2, YourPercentage
);
CREATE TABLE IrsFormData1099S (
    Id INTEGER PRIMARY KEY, AccountNumber, AmtGrossProceeds, AmtRealEstateTax, ClientId,
    ClosingDate, Description1, Description2, Description3, IsCorrected, IsEFile, IsFinished,
    IsForeigner, IsServices, IsVoid, RecipientId
);
CREATE TABLE IrsFormData5498Esa (
    AmtESA, AmtRollover, IsFinished, RecipientId
);
CREATE TABLE IrsFormDataW2 (
    Id INTEGER PRIMARY KEY, AmtA, AmtAllocatedTips, AmtB, AmtC, AmtD, AmtDependentCareBenefits,
    AmtFedIncomeTWH, AmtLocalIncome1, AmtLocalIncome2, AmtLocalWages1, AmtLocalWages2,
    AmtMedicareTWH, AmtMedicareWagesTips, AmtNonqualifiedPlans, AmtSSTips, AmtSSTWH, AmtSSWages,
    AmtStateIncome1, AmtStateIncome2, AmtStateWages1, AmtStateWages2, AmtWages, ClientId, CodeA,
    CodeAyear, CodeB, CodeBYear, CodeC, CodeCYear, CodeD, CodeDYear, ControlNo, IsEFile, IsFinished,
    IsRetirementPlan, IsStateFiling1, IsStateFiling2, IsStatutoryEmployee, IsThirdPartySickPay,
    IsVoid, LocalityName1, LocalityName2, OtherAmtLine1, OtherAmtLine2, OtherAmtLine3, OtherLine1,
    OtherLine2, OtherLine3, RecipientId, StateCode1, StateCode2, StateId1, StateId2,
    VerificationCode
);
CREATE TABLE IrsFormDataw2c (
    AmtLocalTax1Correct, AmtLocalTax1Reported, AmtLocalTax2Correct, AmtLocalTax2Reported,
    AmtLocalWages1Correct, AmtLocalWages1Reported, AmtLocalWages2Correct, AmtLocalWages2Reported,
    AmtStateTax1Correct, AmtStateTax1Reported, AmtStateTax2Correct, AmtStateTax2Reported,
    AmtStateWages1Correct, AmtStateWages1Reported, AmtStateWages2Correct, AmtStateWages2Reported,
    RecipientId, StateCode1Correct, StateCode1Reported, StateCode2Correct, StateCode2Reported,
    StateId1Correct, StateId1Reported, StateId2Correct, StateId2Reported, YearCorrected
);
CREATE TABLE IrsFormDataW2g (
    AmtFederalTax, AmtReportWinnings, AmtWagerWinnings, CashierNumber, ClientId, DateWon, FirstId,
    IsCorrected, IsFinished, IsVoid, LocalName, LocalTaxWithheld, LocalWinnings, RaceName,
    RecipientId, SecondId, StateId, StateName, StateTaxWithheld, StateWinnings, TransactionName,
    WagerType, WindowNumber
);
CREATE TABLE lkupCountry (
    Code
);
CREATE TABLE lkupStateOrProvince (
    Name, StateOrProvinceCode
);
CREATE TABLE Recipient (
    Id INTEGER PRIMARY KEY, FilerId, RecipientEntityId
);
