-- The tables and columns that the permissions popup reads.
CREATE TABLE PasswordLists (
    PasswordListID INTEGER PRIMARY KEY,
    PasswordList TEXT NOT NULL
);

CREATE TABLE Passwords (
    PasswordID INTEGER PRIMARY KEY,
    PasswordListID INTEGER NOT NULL REFERENCES PasswordLists (PasswordListID),
    Title TEXT NOT NULL
);

CREATE TABLE SiteLocations (
    SiteID INTEGER PRIMARY KEY,
    SiteLocation TEXT NOT NULL
);

CREATE TABLE Users (
    UserID TEXT PRIMARY KEY,
    UserName TEXT NOT NULL,
    SiteID INTEGER REFERENCES SiteLocations (SiteID)
);

-- ADSecurityGroup: 1 for an Active Directory group, 0 for a local group.
CREATE TABLE SecurityGroups (
    SecurityGroupID INTEGER PRIMARY KEY,
    SecurityGroupName TEXT NOT NULL,
    ADSecurityGroup BIT NOT NULL,
    SiteID INTEGER REFERENCES SiteLocations (SiteID)
);

-- One permission on a password record, a user's (UserID) or a security group's (SecurityGroupID).
-- Permissions: V to view, M to modify.
CREATE TABLE PasswordACL (
    PasswordACLID INTEGER PRIMARY KEY,
    PasswordID INTEGER NOT NULL REFERENCES Passwords (PasswordID),
    UserID TEXT REFERENCES Users (UserID),
    SecurityGroupID INTEGER REFERENCES SecurityGroups (SecurityGroupID),
    Permissions TEXT NOT NULL,
    AccessNotes TEXT,
    AccessExpiresAt DATETIME,
    AccessExpiresOnPasswordChange BIT NOT NULL DEFAULT 0,
    OneTimeAccess BIT NOT NULL DEFAULT 0
);
