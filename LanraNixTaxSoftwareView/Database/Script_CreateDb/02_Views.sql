-- Views over the form tables. Filer = payer (COMPFEDID, P_*, FEDERALID: encrypted tax id),
-- Recipient (PERSID, R_*, Rec*). FINISHED is the form's IsFinished ('True'/'False'); in the totals
-- it is 'True' only when every counted form is finished.

CREATE VIEW vwTEMP_IrsForm1098PerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    rb.TaxId AS R_SSN,
    rb.EntityName2 AS R_NAME2,
    rb.PersNameFirst AS R_FNAME,
    irs.IsFinished AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.PersNameLast AS R_LNAME,
    r.Id AS PERSID,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    irs.ClientId AS ID_CLIENT,
    irs.AccountNumber AS ACCT_NO,
    irs.AmtMortgageInterest AS INTEREST,
    irs.AmtOutstanding AS OutstandingMortgage,
    irs.OriginationDate AS OriginationDate,
    irs.AmtOverPaid AS OVERPAID,
    irs.AmtInsurance AS INSURANCE,
    irs.AmtPointPaid AS POINTPAID,
    irs.IsSameAddress AS SameAddress,
    irs.PropertyAddress1 AS PropertyAddress1,
    irs.PropertyAddress2 AS PropertyAddress2,
    irs.PropertyAddress3 AS PropertyAddress3,
    irs.PropertyDesc1 AS DESC1,
    irs.PropertyDesc2 AS DESC2,
    irs.PropertyDesc3 AS DESC3,
    irs.PropertyDesc4 AS DESC4,
    irs.NumberOfMortgage AS NUMBERMORTGAGE,
    irs.Other1 AS Other1,
    irs.Other2 AS Other2,
    irs.IsVoid AS IsVoid,
    irs.IsCorrected AS IsCorrected
FROM IrsFormData1098 irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwTEMP_IrsForm1098tPerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    rb.TaxId AS R_SSN,
    rb.EntityName2 AS R_NAME2,
    rb.PersNameFirst AS R_FNAME,
    irs.IsFinished AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.PersNameLast AS R_LNAME,
    r.Id AS PERSID,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    irs.ClientId AS ID_CLIENT,
    irs.IsValidSsn AS IsValidSsn,
    irs.ServiceProvider AS ServiceProvider,
    irs.AccountNumber AS ACCT_NO,
    irs.AmtTuition AS Tuition,
    irs.AmtRelatedExpenses AS RelatedExpenses,
    irs.IsReportMethod AS IsReportMethod,
    irs.AmtAdjustments AS Adjusted,
    irs.AmtGrants AS Grants,
    irs.AmtAdjustPriorYear AS AmtAdjustPriorYear,
    irs.IsAcademicPeriod AS IsAcademicPeriod,
    irs.IsHalfTime AS IsHalfTime,
    irs.IsGraduate AS IsGraduate,
    irs.AmtRefund AS AmtRefund,
    irs.IsVoid AS IsVoid,
    irs.IsCorrected AS IsCorrected
FROM IrsFormData1098t irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwTEMP_IrsForm1099bPerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    rb.TaxId AS R_SSN,
    rb.EntityName2 AS R_NAME2,
    rb.PersNameFirst AS R_FNAME,
    irs.IsFinished AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.PersNameLast AS R_LNAME,
    r.Id AS PERSID,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    irs.ClientId AS ID_CLIENT,
    irs.AccountNumber AS ACCT_NO,
    irs.IsFATCA AS FATCA,
    irs.IsSecondTaxIdNoted AS TIN_2,
    irs.CUSIP AS CUSIP,
    irs.FORM8949Code AS FORM8949Code,
    irs.FORM8949CodeDescription AS FORM8949CodeDescription,
    irs.PropertyDescription AS PropertyDescription,
    irs.DateAcquired AS DateAcquired,
    irs.DateSold AS DateSold,
    irs.AmtProceeds AS Proceeds,
    irs.AmtCost AS Costs,
    irs.AmtMarketDiscount AS Market,
    irs.AmtWashSales AS WashSales,
    irs.IsShortTerm AS ShortTerm,
    irs.IsLongTerm AS LongTerm,
    irs.IsOrdinary AS Ordinary,
    irs.IsIrsReported AS IrsReported,
    irs.AmtFederalTax AS FedTax,
    irs.IsNoncovered AS Noncovered,
    irs.IsGrossProceeds AS GrossProceeds,
    irs.IsNetProceeds AS NetProceeds,
    irs.IsLossNotAllowed AS LossNotAllowed,
    irs.AmtCurrentClosedContract AS CurrentClosedContract,
    irs.AmtPriorOpenContract AS PriorOpenContract,
    irs.AmtCurrentOpenContract AS CurrentOpenContract,
    irs.AmtAggregateProfit AS AggregateProfit,
    irs.IsCollectibles AS Collectibles,
    irs.AmtBartering AS Bartering,
    irs.State1 AS State1,
    irs.State2 AS State2,
    irs.StateIDNo1 AS StateIdNo1,
    irs.StateIDNo2 AS StateIdNo2,
    irs.StateTaxWithheld1 AS StateTax1,
    irs.StateTaxWithheld2 AS StateTax2,
    irs.IsVoid AS IsVoid,
    irs.IsCorrected AS IsCorrected
FROM IrsFormData1099b irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwTEMP_IrsForm1099cPerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    rb.TaxId AS R_SSN,
    rb.EntityName2 AS R_NAME2,
    rb.PersNameFirst AS R_FNAME,
    irs.IsFinished AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.PersNameLast AS R_LNAME,
    r.Id AS PERSID,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    irs.ClientId AS ID_CLIENT,
    irs.AccountNumber AS ACCT_NO,
    irs.EventDate AS EventDate,
    irs.AmtDebt AS AmtDebt,
    irs.AmtInterest AS Interest,
    irs.Description1 AS Description1,
    irs.Description2 AS Description2,
    irs.IsLiable AS IsLiable,
    irs.EventCode AS EventCode,
    irs.AmtFairMarket AS Market,
    irs.IsVoid AS IsVoid,
    irs.IsCorrected AS IsCorrected
FROM IrsFormData1099c irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwTEMP_IrsForm1099divPerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    rb.TaxId AS R_SSN,
    rb.EntityName2 AS R_NAME2,
    rb.PersNameFirst AS R_FNAME,
    irs.IsFinished AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.PersNameLast AS R_LNAME,
    r.Id AS PERSID,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    irs.ClientId AS ID_CLIENT,
    irs.AccountNumber AS ACCT_NO,
    irs.IsFATCA AS FATCA,
    irs.IsSecondTaxIdNoted AS TIN_2,
    irs.AmtTotalDividends AS AmtTotalDividends,
    irs.AmtQualifiedDividends AS AmtQualifiedDividends,
    irs.AmtTotalCapital AS AmtTotalCapital,
    irs.AmtSec1250Gain AS AmtSec1250Gain,
    irs.AmtSec1202Gain AS AmtSec1202Gain,
    irs.AmtCollectibles AS AmtCollectibles,
    irs.AmtNonDividend AS AmtNonDividend,
    irs.AmtFederalTax AS AmtFederalTax,
    irs.AmtExpenses AS AmtExpenses,
    irs.AmtForeignTax AS AmtForeignTax,
    irs.CountryPossession AS CountryPossession,
    irs.AmtCashLiquidation AS AmtCashLiquidation,
    irs.AmtNonCashLiquidation AS AmtNonCashLiquidation,
    irs.AmtExemptInterest AS AmtExemptInterest,
    irs.AmtBondInterest AS AmtBondInterest,
    irs.State1 AS State1,
    irs.State2 AS State2,
    irs.StateIDNo1 AS StateIDNo1,
    irs.StateIDNo2 AS StateIDNo2,
    irs.StateTaxWithheld1 AS StateTaxWithheld1,
    irs.StateTaxWithheld2 AS StateTaxWithheld2,
    irs.IsVoid AS IsVoid,
    irs.IsCorrected AS IsCorrected
FROM IrsFormData1099Div irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwTEMP_IrsForm1099intPerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.TaxId AS R_SSN,
    rb.PersNameFirst AS R_FNAME,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameLast AS R_LNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    rb.EntityName2 AS R_NAME2,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    r.Id AS PERSID,
    irs.ClientId AS ID_CLIENT,
    irs.AccountNumber AS ACCT_NO,
    irs.IsFATCA AS FATCA,
    irs.IsSecondTaxIdNoted AS TIN_2,
    irs.PayerRTN AS PayerRTN,
    irs.InterestIncome AS InterestIncome,
    irs.EarlyWithdrawal AS EarlyWithdrawal,
    irs.USSavingsAndTreas AS USSavingsAndTreas,
    irs.FederalIncome AS FederalIncome,
    irs.Investment AS Investment,
    irs.ForeignTax AS ForeignTax,
    irs.ForeignOrUSpossession AS ForeignOrUSpossession,
    irs.TaxExempt AS TaxExempt,
    irs.SpecifiedPrivate AS SpecifiedPrivate,
    irs.MarketDiscount AS MarketDiscount,
    irs.BondPremium AS BondPremium,
    irs.BondPremiumOnTreasury AS BondPremiumOnTreasury,
    irs.BondPremiumOnTaxExempt AS BondPremiumOnTaxExempt,
    irs.TaxExemptAndCUSIPNo AS TaxExemptAndCUSIPNo,
    irs.State1 AS State1,
    irs.State2 AS State2,
    irs.StateIDNo1 AS StateIDNo1,
    irs.StateIDNo2 AS StateIDNo2,
    irs.StateTaxWithheld1 AS StateTaxWithheld1,
    irs.StateTaxWithheld2 AS StateTaxWithheld2,
    irs.IsVoid AS IsVoid,
    irs.IsCorrected AS IsCorrected,
    irs.IsFinished AS FINISHED
FROM IrsFormData1099Int irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwTEMP_IrsForm1099miscPerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    rb.TaxId AS R_SSN,
    rb.EntityName2 AS R_NAME2,
    rb.PersNameFirst AS R_FNAME,
    irs.IsFinished AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.PersNameLast AS R_LNAME,
    r.Id AS PERSID,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    irs.ClientId AS ID_CLIENT,
    irs.AccountNumber AS ACCT_NO,
    irs.IsFATCA AS FATCA,
    irs.IsSecondTaxIdNoted AS TIN_2,
    irs.AmtRent AS RENTS,
    irs.AmtRoyalties AS ROYALTY,
    irs.AmtOtherIncome AS OTHER_INC,
    irs.AmtFederalIncomeTaxWithheld AS FEDTX_WH,
    irs.AmtFishingBoatProceeds AS FISH_BOAT,
    irs.AmtMedicalPayments AS MED_PMTS,
    irs.AmtNonEeCompensation AS NONEE_COM,
    irs.AmtSubstitutePayInLieuDivOrInt AS SUB_PMTS,
    irs.IsSoldResaleProducts5000Plus AS DIR_SALES,
    irs.AmtCropInsuranceProceeds AS CROP_INS,
    irs.AmtExcessGoldParachutePmt AS PARACHUTE,
    irs.AmtGrossProceedsPaidAttorney AS ATTORNEYPAID,
    irs.AmtSection409ADeferrals AS Deferral409A,
    irs.AmtSection409AIncome AS Income409A,
    irs.AmtTaxWithheldState01 AS STATETX1,
    irs.AmtTaxWithheldState02 AS STATETX2,
    irs.StateCode01 AS P_STATE1,
    irs.StateCode02 AS P_STATE2,
    irs.PayerStateCode01 AS P_STATEID1,
    irs.PayerStateCode02 AS P_STATEID2,
    irs.AmtIncomeState01 AS STATEINC1,
    irs.AmtIncomeState02 AS STATEINC2,
    irs.IsVoid AS IsVoid,
    irs.IsCorrected AS IsCorrected
FROM IrsFormData1099Misc irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwTEMP_IrsForm1099rPerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.TaxId AS R_SSN,
    r.Id AS PERSID,
    irs.ClientId AS ID_CLIENT,
    irs.IsFinished AS FINISHED,
    rb.PersNameFirst AS R_FNAME,
    rb.PersNameLast AS R_LNAME,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    rb.EntityName2 AS R_NAME2,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    irs.AccountNumber AS ACCT_NO,
    irs.IsFATCA AS FATCA,
    irs.AmtGrossDistribution AS AmtGrossDistribution,
    irs.AmtTaxable AS AmtTaxable,
    irs.IsNotDetermined AS IsNotDetermined,
    irs.IsTotalDistribution AS IsTotalDistribution,
    irs.AmtCapitalGain AS AmtCapitalGain,
    irs.AmtFederalTax AS AmtFederalTax,
    irs.AmtInsurance AS AmtInsurance,
    irs.AmtSecurities AS AmtSecurities,
    irs.DistributionCode AS DistributionCode,
    irs.IsIRASEPSIMPLE AS IsIRASEPSIMPLE,
    irs.AmtOther AS AmtOther,
    irs.PercentOther AS PercentOther,
    irs.YourPercentage AS YourPercentage,
    irs.AmtTotalContribution AS AmtTotalContribution,
    irs.AmtToIRR AS AmtToIRR,
    irs.FirstYearOfRoth AS FirstYearOfRoth,
    irs.StateTaxWithheld1 AS StateTaxWithheld1,
    irs.StateTaxWithheld2 AS StateTaxWithheld2,
    irs.State1 AS State1,
    irs.State2 AS State2,
    irs.StateIDNo1 AS StateIdNo1,
    irs.StateIDNo2 AS StateIdNo2,
    irs.StateDistribution1 AS StateDistribution1,
    irs.StateDistribution2 AS StateDistribution2,
    irs.LocalTaxWithheld1 AS LocalTaxWithheld1,
    irs.LocalTaxWithheld2 AS LocalTaxWithheld2,
    irs.Local1 AS Local1,
    irs.Local2 AS Local2,
    irs.LocalDistribution1 AS LocalDistribution1,
    irs.LocalDistribution2 AS LocalDistribution2,
    irs.IsVoid AS IsVoid,
    irs.IsCorrected AS IsCorrected
FROM IrsFormData1099R irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwTEMP_IrsForm1099sPerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.TaxId AS FEDERALID,
    fb.EntityName1 AS P_NAME,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.TaxId AS R_SSN,
    rb.PersNameFirst AS R_FNAME,
    rb.PersNameLast AS R_LNAME,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    rb.EntityName2 AS R_NAME2,
    r.Id AS PERSID,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    irs.IsFinished AS FINISHED,
    irs.ClientId AS ID_CLIENT,
    irs.AccountNumber AS ACCT_NO,
    irs.ClosingDate AS ClosingDate,
    irs.AmtGrossProceeds AS AmtGrossProceeds,
    irs.Description1 AS Description1,
    irs.Description2 AS Description2,
    irs.Description3 AS Description3,
    irs.IsServices AS IsServices,
    irs.IsForeigner AS IsForeigner,
    irs.AmtRealEstateTax AS AmtRealEstateTax,
    irs.IsVoid AS IsVoid,
    irs.IsCorrected AS IsCorrected
FROM IrsFormData1099S irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwTEMP_IrsFormW2PerRecipientPerFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.TaxId AS R_SSN,
    rb.PersNameFirst AS R_FNAME,
    rb.PersNameLast AS R_LNAME,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    r.Id AS PERSID,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    irs.IsFinished AS FINISHED,
    irs.ClientId AS ID_CLIENT,
    irs.ControlNo AS ACCT_NO,
    irs.AmtWages AS Wages,
    irs.AmtFedIncomeTWH AS FEDTX_WH,
    irs.AmtSSWages AS SS_WAGES,
    irs.AmtSSTWH AS SSTX_WH,
    irs.AmtMedicareWagesTips AS MED_WAGES,
    irs.AmtMedicareTWH AS MEDTX_WH,
    irs.AmtSSTips AS SS_TIPS,
    irs.AmtAllocatedTips AS ALLOC_TIPS,
    irs.AmtDependentCareBenefits AS DEP_BENF,
    irs.AmtNonqualifiedPlans AS NON_PLAN,
    irs.VerificationCode AS VerificationCode,
    irs.CodeA AS CodeA,
    irs.CodeB AS CodeB,
    irs.CodeC AS CodeC,
    irs.CodeD AS CodeD,
    irs.AmtA AS AmtA,
    irs.AmtB AS AmtB,
    irs.AmtC AS AmtC,
    irs.AmtD AS AmtD,
    irs.CodeAyear AS CodeAyear,
    irs.CodeBYear AS CodeBYear,
    irs.CodeCYear AS CodeCYear,
    irs.CodeDYear AS CodeDYear,
    irs.IsStatutoryEmployee AS IsStatutoryEmployee,
    irs.IsRetirementPlan AS IsRetirementPlan,
    irs.IsThirdPartySickPay AS IsThirdPartySickPay,
    irs.OtherLine1 AS OtherLine1,
    irs.OtherLine2 AS OtherLine2,
    irs.OtherLine3 AS OtherLine3,
    irs.OtherLine4 AS OtherLine4,
    irs.StateCode1 AS StateCode1,
    irs.StateCode2 AS StateCode2,
    irs.StateId1 AS StateId1,
    irs.StateId2 AS StateId2,
    irs.AmtStateWages1 AS AmtStateWages1,
    irs.AmtStateWages2 AS AmtStateWages2,
    irs.AmtStateIncome1 AS AmtStateIncome1,
    irs.AmtStateIncome2 AS AmtStateIncome2,
    irs.AmtLocalWages1 AS AmtLocalWages1,
    irs.AmtLocalWages2 AS AmtLocalWages2,
    irs.AmtLocalIncome1 AS AmtLocalIncome1,
    irs.AmtLocalIncome2 AS AmtLocalIncome2,
    irs.LocalityName1 AS LocalityName1,
    irs.LocalityName2 AS LocalityName2,
    irs.IsVoid AS IsVoid
FROM IrsFormDataW2 irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vw_IrsForm1098Totals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.AmtMortgageInterest) AS INTEREST,
    SUM(irs.AmtOutstanding) AS OutstandingMortgage,
    SUM(irs.AmtOverPaid) AS OVERPAID,
    SUM(irs.AmtInsurance) AS INSURANCE,
    SUM(irs.AmtPointPaid) AS POINTPAID,
    SUM(irs.NumberOfMortgage) AS NumberMortgage,
    COUNT(*) AS CountOfCOMPFEDID
FROM IrsFormData1098 irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vw_IrsForm1098tTotals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.AmtTuition) AS Tuition,
    SUM(irs.AmtRelatedExpenses) AS RelatedExpenses,
    SUM(irs.AmtAdjustments) AS Adjustments,
    SUM(irs.AmtGrants) AS Grants,
    SUM(irs.AmtAdjustPriorYear) AS AdjustPriorYear,
    SUM(irs.AmtRefund) AS Refunds,
    COUNT(*) AS CountOfCOMPFEDID
FROM IrsFormData1098t irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vw_IrsForm1099DivTotals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.AmtTotalDividends) AS TotalDividend,
    SUM(irs.AmtQualifiedDividends) AS QualifiedDividend,
    SUM(irs.AmtTotalCapital) AS TotalCapital,
    SUM(irs.AmtSec1250Gain) AS Sec1250Gain,
    SUM(irs.AmtSec1202Gain) AS Sec1202Gain,
    SUM(irs.AmtCollectibles) AS Collectibles,
    SUM(irs.AmtNonDividend) AS NonDividend,
    SUM(irs.AmtFederalTax) AS FederalTax,
    SUM(irs.AmtExpenses) AS Expenses,
    SUM(irs.AmtForeignTax) AS ForeignTax,
    SUM(irs.AmtCashLiquidation) AS Cash,
    SUM(irs.AmtNonCashLiquidation) AS NonCash,
    SUM(irs.AmtExemptInterest) AS ExemptInterest,
    SUM(irs.AmtBondInterest) AS BondInterest,
    SUM(irs.StateTaxWithheld1) AS StateTax1,
    SUM(irs.StateTaxWithheld2) AS StateTax2,
    COUNT(*) AS CountOfCOMPFEDID
FROM IrsFormData1099Div irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vw_IrsForm1099IntTotals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.InterestIncome) AS Interest,
    SUM(irs.EarlyWithdrawal) AS Penalty,
    SUM(irs.USSavingsAndTreas) AS SavingBonds,
    SUM(irs.FederalIncome) AS FederalTax,
    SUM(irs.Investment) AS Investment,
    SUM(irs.ForeignTax) AS ForeignTax,
    SUM(irs.TaxExempt) AS TaxExempt,
    SUM(irs.SpecifiedPrivate) AS Private,
    SUM(irs.MarketDiscount) AS Market,
    SUM(irs.BondPremium) AS BondPremium,
    SUM(irs.BondPremiumOnTreasury) AS Treasury,
    SUM(irs.BondPremiumOnTaxExempt) AS TaxExemptBond,
    SUM(irs.StateTaxWithheld1) AS StateTax1,
    SUM(irs.StateTaxWithheld2) AS StateTax2,
    COUNT(*) AS CountOfCOMPFEDID
FROM IrsFormData1099Int irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vw_IrsForm1099bTotals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.AmtProceeds) AS Proceeds,
    SUM(irs.AmtCost) AS Cost,
    SUM(irs.AmtMarketDiscount) AS MarketDiscount,
    SUM(irs.AmtWashSales) AS WashSales,
    SUM(irs.AmtFederalTax) AS FederalTax,
    SUM(irs.AmtCurrentClosedContract) AS CurrentClosedContract,
    SUM(irs.AmtPriorOpenContract) AS PriorOpenContract,
    SUM(irs.AmtCurrentOpenContract) AS CurrentOpenContract,
    SUM(irs.AmtAggregateProfit) AS AggregateProfit,
    SUM(irs.AmtBartering) AS Bartering,
    SUM(irs.StateTaxWithheld1) AS StateTax1,
    SUM(irs.StateTaxWithheld2) AS StateTax2,
    COUNT(*) AS CountOfCOMPFEDID
FROM IrsFormData1099b irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vw_IrsForm1099cTotals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.AmtDebt) AS Debt,
    SUM(irs.AmtInterest) AS Interest,
    SUM(irs.AmtFairMarket) AS FairMarket,
    COUNT(*) AS CountOfCOMPFEDID
FROM IrsFormData1099c irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vw_IrsForm1099miscTotals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.AmtRent) AS RENTS,
    SUM(irs.AmtRoyalties) AS ROYALTY,
    SUM(irs.AmtOtherIncome) AS OTHER_INC,
    SUM(irs.AmtFederalIncomeTaxWithheld) AS FEDTX_WH,
    SUM(irs.AmtFishingBoatProceeds) AS FISH_BOAT,
    SUM(irs.AmtMedicalPayments) AS MED_PMTS,
    SUM(irs.AmtNonEeCompensation) AS NONEE_COM,
    SUM(irs.AmtSubstitutePayInLieuDivOrInt) AS SUB_PMTS,
    SUM(irs.AmtCropInsuranceProceeds) AS CROP_INS,
    SUM(irs.AmtExcessGoldParachutePmt) AS PARACHUTE,
    SUM(irs.AmtGrossProceedsPaidAttorney) AS ATTORNEYPAID,
    SUM(irs.AmtSection409ADeferrals) AS Deferral409A,
    SUM(irs.AmtSection409AIncome) AS Income409A,
    SUM(irs.AmtTaxWithheldState01) AS STATETX1,
    SUM(irs.AmtTaxWithheldState02) AS STATETX2,
    SUM(irs.AmtIncomeState01) AS STATEINC1,
    SUM(irs.AmtIncomeState02) AS STATEINC2,
    COUNT(*) AS CountOfCOMPFEDID
FROM IrsFormData1099Misc irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vw_IrsForm1099rTotals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.AmtGrossDistribution) AS GrossDistribution,
    SUM(irs.AmtTaxable) AS TaxableNotDetermined,
    SUM(irs.AmtCapitalGain) AS CapitalGain,
    SUM(irs.AmtFederalTax) AS FederalTax,
    SUM(irs.AmtInsurance) AS Insurance,
    SUM(irs.AmtSecurities) AS Securities,
    SUM(irs.AmtOther) AS AmtOther,
    SUM(irs.AmtTotalContribution) AS TotalContribution,
    SUM(irs.AmtToIRR) AS AmtToIRR,
    SUM(irs.StateTaxWithheld1) AS StateTax1,
    SUM(irs.StateTaxWithheld2) AS StateTax2,
    SUM(irs.StateDistribution1) AS StateDistrib1,
    SUM(irs.StateDistribution2) AS StateDistrib2,
    SUM(irs.LocalTaxWithheld1) AS LocalTax1,
    SUM(irs.LocalTaxWithheld2) AS LocalTax2,
    SUM(irs.LocalDistribution1) AS LocalDistrib1,
    SUM(irs.LocalDistribution2) AS LocalDistrib2,
    COUNT(*) AS FormCount
FROM IrsFormData1099R irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vw_IrsForm1099sTotals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.AmtGrossProceeds) AS Proceeds,
    SUM(irs.AmtRealEstateTax) AS RealEstate,
    COUNT(*) AS FormCount
FROM IrsFormData1099S irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vw_IrsFormW2Totals AS
SELECT f.Id AS Id,
    fb.EntityName1 AS P_NAME,
    MIN(irs.IsFinished) AS FINISHED,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    SUM(irs.AmtWages) AS WAGES,
    SUM(irs.AmtFedIncomeTWH) AS FEDTX_WH,
    SUM(irs.AmtSSWages) AS SS_WAGES,
    SUM(irs.AmtSSTWH) AS SSTX_WH,
    SUM(irs.AmtMedicareWagesTips) AS MED_WAGES,
    SUM(irs.AmtMedicareTWH) AS MEDTX_WH,
    SUM(irs.AmtSSTips) AS SS_TIPS,
    SUM(irs.AmtAllocatedTips) AS ALLOC_TPS,
    SUM(irs.AmtDependentCareBenefits) AS DEP_BENF,
    SUM(irs.AmtNonqualifiedPlans) AS NON_PLAN,
    SUM(irs.AmtA) AS AmtA,
    SUM(irs.AmtB) AS AmtB,
    SUM(irs.AmtC) AS AmtC,
    SUM(irs.AmtD) AS AmtD,
    SUM(irs.AmtStateWages1) AS STWGS_LN1,
    SUM(irs.AmtStateWages2) AS STWGS_LN2,
    SUM(irs.AmtStateIncome1) AS STTX_LN1,
    SUM(irs.AmtStateIncome2) AS STTX_LN2,
    SUM(irs.AmtLocalWages1) AS LOCWG_LN1,
    SUM(irs.AmtLocalWages2) AS LOCWG_LN2,
    SUM(irs.AmtLocalIncome2) AS LOCTX_LN2,
    SUM(irs.AmtLocalIncome1) AS LOCTX_LN1,
    COUNT(*) AS CountOfCOMPFEDID
FROM IrsFormDataW2 irs
JOIN Recipient r ON r.Id = irs.RecipientId
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId
WHERE irs.IsVoid = 0
GROUP BY f.Id, fb.EntityName1, fb.EntityName2, fb.CompOfficeCode, fb.TaxId;

CREATE VIEW vwRecipient AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    rb.TaxId AS R_SSN,
    rb.EntityName2 AS R_NAME2,
    rb.PersNameFirst AS R_FNAME,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    rb.PersNameLast AS R_LNAME,
    r.Id AS PERSID,
    rb.AddressStreetLine1 AS RecAddress1,
    rb.AddressStreetLine2 AS RecAddress2,
    rb.AddressCity AS RecCity,
    rb.AddressStateOrProvince AS RecState,
    rb.AddressPostalCode AS RecZip,
    rb.PersNameMiddle AS R_MNAME,
    rb.PersNameSuffix AS R_SUFFIX,
    fb.CompContactName AS CompContactName,
    fb.CompKindOfPayer AS CompKindOfPayer,
    fb.CompKindOfEmployer AS CompKindOfEmployer,
    fb.EMail AS EMail
FROM Recipient r
JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId
JOIN Filer f ON f.Id = r.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwFiler AS
SELECT f.Id AS COMPFEDID,
    fb.EntityName1 AS P_NAME,
    fb.EntityName2 AS P_NAME2,
    fb.CompOfficeCode AS Location,
    fb.TaxId AS FEDERALID,
    fb.AddressStreetLine1 AS P_ADDRLN1,
    fb.AddressStreetLine2 AS P_ADDRLN2,
    fb.AddressCity AS FilerCity,
    fb.AddressStateOrProvince AS FilerState,
    fb.AddressPostalCode AS FilerZip,
    fb.Phone AS Phone,
    fb.CompContactName AS CompContactName,
    fb.CompKindOfPayer AS CompKindOfPayer,
    fb.CompKindOfEmployer AS CompKindOfEmployer,
    fb.EMail AS EMail
FROM Filer f
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;

CREATE VIEW vwExcelError AS
SELECT e.Id AS Id,
    e.FilerId AS FilerId,
    fb.EntityName1 AS P_NAME,
    fb.TaxId AS FEDERALID,
    e.TaxForm AS TaxForm,
    e.RowNumber AS RowNumber,
    e.RecipientTaxId AS RecipientTaxId,
    e.RecipientName AS RecipientName,
    e.ErrorMessage AS ErrorMessage,
    e.ImportDate AS ImportDate
FROM ErrorExcel e
JOIN Filer f ON f.Id = e.FilerId
JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId;
