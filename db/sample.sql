-- Sample data: one centre, one office and one user, so that each program starts.
SET search_path = dbo, public;

INSERT INTO istCenter (center_TechId, center_SysActive, center_NUtra_UniId, center_trag_UniId, center_Name, center_ShortName,
                       center_PostCode, center_City, center_Address, center_Country, center_Telephone, center_Email, center_TaxNumber,
                       center_InvoiceCopy, center_InvoiceDeadLine, center_EventLogMonth, center_ImportUser_TechId)
VALUES (1, 1, 1, 1, 'Minta Utazási Központ', 'Minta', '1051', 'Budapest', 'Minta utca 1.', 'Magyarország', '+36 1 555 0100',
        'iroda@example.com', '12345678-2-41', 1, 8, 12, 1);

INSERT INTO istCenterSettings (center_IsSetOrganizationStatusManually, center_DocumentAttachmentsPathBegin, center_LibraTest, center_WebTLS12,
                               center_FlightTicketAmadeusImportAlwaysHUF, center_FlightTicketGalileoRefundMinus,
                               center_FlightTicketExchangeTAXChangeReadIn, center_FlightTicketReservationImport)
VALUES (0, '/tmp/caltavik/attachments', 1, 0, 0, 0, 0, 0);

INSERT INTO istOffice (office_TechId, office_SysActive, office_center_TechId, office_trag_UniId, office_Name, office_PostCode, office_City,
                       office_Address, office_Telephone, office_Email, office_Active, office_DefaultDiscountPercent, office_DiscountModifiable)
VALUES (1, 1, 1, 1, 'Központi iroda', '1051', 'Budapest', 'Minta utca 1.', '+36 1 555 0101', 'kozpont@example.com', 1, 0, 0);

INSERT INTO istUser (user_TechId, user_SysActive, user_office_TechId, user_Name, user_Code, user_EmailAddress)
VALUES (1, 1, 1, 'Root', 'ROOT', 'root@example.com');

INSERT INTO istGroup (group_Name) VALUES ('Rendszergazdák');
INSERT INTO istUserGroup (usergroup_user_TechId, usergroup_group_UniId) VALUES (1, 1);

-- session limits as the code stores them: Unicode (UTF-16LE) digits; time-out 10000 ms, refresh 5000 ms, 10 sessions
INSERT INTO istSessionSettings (sessionsettings_TimeOut, sessionsettings_UpdateTimeInterval, sessionsettings_MaxSession, sessionsettings_SysActive)
VALUES ('\x31003000300030003000', '\x3500300030003000', '\x31003000', 1);
