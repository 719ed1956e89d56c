-- Stored procedures the program calls through LanraNix.Utilities.DBUtils.
-- Parameter names are those the callers pass (MySqlConnector binds them by name). Inside the
-- bodies an unqualified name is the parameter, a qualified one (p.X) the column.
DELIMITER //

-- The preparer row: ProductKey, ProductName, PartnerSite (host[:port]), InstallGuid, UserId,
-- ErrorLink, PreparerEmail, IsUsed (NULL until an e-file account exists).
CREATE PROCEDURE GetPreparer()
BEGIN
    SELECT * FROM Preparer ORDER BY Id;
END //

CREATE PROCEDURE UpdateGuid(IN InstallGuid VARCHAR(100), IN Userid VARCHAR(100), IN ErrorLink TEXT, IN UserEmail VARCHAR(100))
BEGIN
    UPDATE Preparer p SET p.InstallGuid = InstallGuid, p.UserId = Userid, p.ErrorLink = ErrorLink, p.PreparerEmail = UserEmail;
END //

CREATE PROCEDURE UpdatePreparer(IN IsUsed TINYINT(1))
BEGIN
    UPDATE Preparer p SET p.IsUsed = IsUsed;
END //

CREATE PROCEDURE GetCountryCode()
BEGIN
    SELECT c.Name, c.Code FROM lkupCountry c ORDER BY c.Name;
END //

CREATE PROCEDURE GetACACountryCode()
BEGIN
    SELECT c.Name, c.Code FROM lkupCountry c WHERE c.IsAca = 1 ORDER BY c.Name;
END //

CREATE PROCEDURE GetCountryName(IN CountryCode VARCHAR(100))
BEGIN
    SELECT c.Code, c.Name FROM lkupCountry c WHERE c.Code = CountryCode;
END //

CREATE PROCEDURE GetACACountryName(IN CountryCode VARCHAR(100))
BEGIN
    SELECT c.Code, c.Name FROM lkupCountry c WHERE c.Code = CountryCode AND c.IsAca = 1;
END //

CREATE PROCEDURE GetACASelfCountryName(IN CountryCode VARCHAR(100))
BEGIN
    SELECT c.Code, c.Name FROM lkupCountry c WHERE c.Code = CountryCode AND c.IsAcaSelf = 1;
END //

CREATE PROCEDURE GetUsStateCodeList()
BEGIN
    SELECT s.StateOrProvinceCode, s.Name FROM lkupStateOrProvince s WHERE s.CountryCode = 'US' ORDER BY s.StateOrProvinceCode;
END //

-- Number of W-2 and 1098-T forms of the recipient.
CREATE PROCEDURE GetW298TFormByRecipient(IN RecipientId INT)
BEGIN
    SELECT (SELECT COUNT(*) FROM IrsFormDataW2 w WHERE w.RecipientId = RecipientId)
         + (SELECT COUNT(*) FROM IrsFormData1098t t WHERE t.RecipientId = RecipientId) AS W298tcount;
END //

-- Deletes every recipient of the payer with all their forms, and the recipients' business
-- entities that no other recipient or filer uses. The payer stays (IsDelete is always '0').
CREATE PROCEDURE DeleteAllFormsByFiler(IN FilerId INT, IN IsDelete VARCHAR(5))
BEGIN
    DELETE irs FROM IrsFormData1095B irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1095C irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1098 irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1098E irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1098t irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099A irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099b irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099c irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099Cap irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099Div irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099G irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099Int irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099Ltc irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099Misc irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099Oid irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099Patr irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099Q irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099QA irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099R irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099S irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData1099Sa irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData3921 irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData3922 irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData5498 irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData5498Esa irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormData5498Sa irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormDataW2 irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormDataW2c irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE irs FROM IrsFormDataW2g irs JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = FilerId;
    DELETE b FROM BusinessEntity b JOIN Recipient r ON r.RecipientEntityId = b.Id
    WHERE r.FilerId = FilerId
      AND NOT EXISTS (SELECT 1 FROM Recipient o WHERE o.RecipientEntityId = b.Id AND o.FilerId <> FilerId)
      AND NOT EXISTS (SELECT 1 FROM Filer f WHERE f.FilerEntityId = b.Id);
    DELETE r FROM Recipient r WHERE r.FilerId = FilerId;
END //

CREATE PROCEDURE delete1094c(IN FilerId INT)
BEGIN
    DELETE d FROM IrsFormData1094C d WHERE d.FilerId = FilerId;
END //

CREATE PROCEDURE delete1094b(IN FilerId INT)
BEGIN
    DELETE d FROM IrsFormData1094B d WHERE d.FilerId = FilerId;
END //

DELIMITER ;
