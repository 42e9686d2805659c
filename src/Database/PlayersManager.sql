-- PlayersManager database: the tables the program uses and the rows it looks up by name.
-- Written for Microsoft SQL Server (its types, as the program reads them back); SQLite accepts it too, and the
-- SQL Server stand-in (stubs/SqlServer) runs this file when it creates a new database file.
-- GUIDs are written in one canonical text form, upper case 'D' format (8-4-4-4-12); dates as 'yyyy-MM-dd HH:mm:ss.fff'.
-- Column spellings are the code's own (pConfiurationKey, pConfigurtionValue). Column order matters where the
-- program reads cells by position (pConfigurations, pPlayCall).

CREATE TABLE pClubs (
    ClubID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()),
    ClubName nvarchar(100) NOT NULL UNIQUE,
    ClubActive bit NOT NULL DEFAULT (1),
    ClubLogo image NULL
);

CREATE TABLE pPlayers (
    PlayerID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()),
    ClubID uniqueidentifier NOT NULL,
    PlayerGuernseyNum int NULL,
    PlayerFullName nvarchar(100) NULL,
    PlayerAbbrName nvarchar(50) NULL,
    PlayerActive bit NOT NULL DEFAULT (1),
    PlayerIsInjured bit NULL DEFAULT (0),
    PlayerColour nvarchar(50) NULL
);

CREATE TABLE pGameDay (
    GameDayID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()),
    ClubID uniqueidentifier NOT NULL,
    PlayerID uniqueidentifier NOT NULL,
    GameDayDate datetime NULL,
    GameDayNote nvarchar(255) NULL,
    GameDayIsActive bit NOT NULL DEFAULT (1)
);

CREATE TABLE pGameDayJournal (
    GameDayJournalID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()),
    GameDayID uniqueidentifier NOT NULL,
    ClubID uniqueidentifier NOT NULL,
    PlayerID uniqueidentifier NOT NULL,
    GameDayDate datetime NULL,
    GameDayNote nvarchar(255) NULL,
    GameDayIsActive bit NOT NULL DEFAULT (1)
);

CREATE TABLE pRotationSetup (
    RotationSetupID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()),
    RotationSetupQuarter int NOT NULL,
    PlayerID uniqueidentifier NOT NULL,
    RotationSetupRow int NOT NULL,
    RotationSetupColumn int NOT NULL,
    RotationNote nvarchar(255) NULL
);

CREATE TABLE pConfigurations (
    pConfiurationKey nvarchar(50) NOT NULL PRIMARY KEY,
    pConfigurtionValue nvarchar(255) NULL,
    pConfigurationDescription nvarchar(255) NULL
);

CREATE TABLE pPlayCall (
    PlayCallID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()),
    PlayCallDescription nvarchar(100) NULL,
    PlayCallIsActive bit NOT NULL DEFAULT (1),
    PlayCallIsCurrent bit NOT NULL DEFAULT (0)
);

CREATE TABLE pJournalType (
    JournalTypeID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()),
    JournalTypeDescription nvarchar(100) NOT NULL
);

CREATE TABLE pJournal (
    JournalID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()),
    JournalTypeID uniqueidentifier NOT NULL,
    JournalStart datetime NULL,
    JournalEnd datetime NULL,
    PlayerID uniqueidentifier NULL,
    PlayCallID uniqueidentifier NULL
);

CREATE TABLE pTimeOnGround (
    TimeOnGroundID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()),
    PlayerID uniqueidentifier NOT NULL,
    TimeOnGroundRow int NOT NULL DEFAULT (99)
);

-- The home club (the program's HomeTeam setting). Other clubs and all players are entered by the users.
INSERT INTO pClubs (ClubID, ClubName, ClubActive, ClubLogo)
VALUES ('6F1D2C3B-8A4E-4B5F-9C6D-7E8F9A0B1C2D', 'Harbour Hawks', 1, NULL);

INSERT INTO pJournalType (JournalTypeID, JournalTypeDescription)
VALUES ('0C7A5E21-3B4D-4F6A-8E9B-1D2C3F4A5B6C', 'Play Change');

INSERT INTO pConfigurations (pConfiurationKey, pConfigurtionValue, pConfigurationDescription) VALUES
    ('RotationEnableColumn0', 'True', 'Enable column 0 rotation screen'),
    ('RotationEnableColumn1', 'True', 'Enable column 1 rotation screen'),
    ('RotationEnableColumn2', 'True', 'Enable column 2 rotation screen'),
    ('RotationEnableColumn3', 'True', 'Enable column 3 rotation screen'),
    ('RotationEnableColumn4', 'True', 'Enable column 4 rotation screen'),
    ('Synch', '0', 'Synch bit'),
    ('Quarter', '1', 'Current Quarter'),
    ('TimeOnFieldSynch', '0', 'Time on field synch bit'),
    ('RotationLabel01', 'Row 1', 'Rotation Label'),
    ('RotationLabel02', 'Row 2', 'Rotation Label'),
    ('RotationLabel03', 'Row 3', 'Rotation Label'),
    ('RotationLabel04', 'Row 4', 'Rotation Label'),
    ('RotationLabel05', 'Row 5', 'Rotation Label'),
    ('RotationLabel06', 'Row 6', 'Rotation Label'),
    ('RotationLabel07', 'Row 7', 'Rotation Label'),
    ('RotationLabel08', 'Row 8', 'Rotation Label'),
    ('RotationLabel09', 'Row 9', 'Rotation Label'),
    ('RotationLabel10', 'Row 10', 'Rotation Label'),
    ('RotationLabel11', 'Row 11', 'Rotation Label'),
    ('RotationLabel12', 'Row 12', 'Rotation Label'),
    ('RotationLabel13', 'Row 13', 'Rotation Label'),
    ('RotationLabel14', 'Row 14', 'Rotation Label');
