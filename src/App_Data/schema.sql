-- The store of the accounts' home page options, created by the start command when the database
-- file is missing.

CREATE TABLE Accounts (
    UserID TEXT PRIMARY KEY,
    HomePage_Records TEXT NOT NULL,
    PagerStyle INTEGER NOT NULL,
    Statistics_Visible INTEGER NOT NULL,
    StatisticsGraphType TEXT NOT NULL,
    StatisticsGraphStacked TEXT NOT NULL,
    StatisticsGraphTheme TEXT NOT NULL,
    -- "Zone1:Title:Visible;...;Zone4:Title:Visible", or empty for the default layout
    DockSettings TEXT NOT NULL,
    -- The user account policy's fields, split on the inverted question mark; a non-empty field
    -- locks its option
    UserAccountPolicyValues TEXT NOT NULL
);

CREATE TABLE HomePageColumns (
    UserID TEXT NOT NULL REFERENCES Accounts (UserID),
    ColumnSet TEXT NOT NULL,
    UserName_Visible INTEGER NOT NULL,
    Description_Visible INTEGER NOT NULL,
    AccountType_Visible INTEGER NOT NULL,
    URL_Visible INTEGER NOT NULL,
    Password_Visible INTEGER NOT NULL,
    PasswordStrength_Visible INTEGER NOT NULL,
    ExpiryDate_Visible INTEGER NOT NULL,
    TreePath_Visible INTEGER NOT NULL,
    PRIMARY KEY (UserID, ColumnSet)
);

CREATE TABLE SystemSettings (
    PassiveNode INTEGER NOT NULL,
    CSSStyling TEXT NOT NULL
);

INSERT INTO Accounts VALUES ('admin', '20', 0, 1, 'area', 'False', 'default', '', '¿¿¿¿¿¿¿¿¿¿¿¿¿¿¿¿¿¿¿¿');

INSERT INTO SystemSettings VALUES (0, 'body { font-family: Segoe UI, Arial, sans-serif; font-size: 13px; }');
