-- An example: one password record with a user's, an Active Directory group's and a local group's permission.
INSERT INTO SiteLocations (SiteID, SiteLocation) VALUES (1, 'Internal'), (2, 'Sydney Office');
INSERT INTO PasswordLists (PasswordListID, PasswordList) VALUES (1, 'Network <Devices>');
INSERT INTO Passwords (PasswordID, PasswordListID, Title) VALUES (1, 1, 'Core Router & Switch');
INSERT INTO Users (UserID, UserName, SiteID) VALUES ('acme\jsmith', 'John Smith', 1);
INSERT INTO SecurityGroups (SecurityGroupID, SecurityGroupName, ADSecurityGroup, SiteID)
    VALUES (1, 'Network Admins', 1, 1), (2, 'Helpdesk', 0, 2);
INSERT INTO PasswordACL (PasswordACLID, PasswordID, UserID, SecurityGroupID, Permissions, AccessNotes,
        AccessExpiresAt, AccessExpiresOnPasswordChange, OneTimeAccess)
    VALUES (1, 1, 'acme\jsmith', NULL, 'M', 'On call <24/7> & weekends', '2027-01-31 17:00:00', 0, 1),
           (2, 1, NULL, 1, 'M', NULL, NULL, 0, 0),
           (3, 1, NULL, 2, 'V', '', NULL, 1, 0);
