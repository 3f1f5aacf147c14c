-- The tables of the program's database. The program runs this when its database file does not
-- exist yet (AppHelper.Database).

-- The settings row: setPort, setPortSpeed and setName are read by name (frmMain.9.vb).
CREATE TABLE Settings (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    setPort TEXT(50),
    setPortSpeed TEXT(50),
    setName TEXT(255)
);

-- Missed calls: column 1 the number, column 2 the time it was stored (frmMain.9.vb).
CREATE TABLE MissedCalls (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Number TEXT(50),
    CallTime DATETIME
);

-- Registrations (ProfileCommands): the rules frmSettings saves under RuleID 0 and 1, and the rows
-- saved without one. cnfName holds the reference, site_name the name.
CREATE TABLE Registrations (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    RuleID INT,
    site_name TEXT(50),
    Score INT,
    Level INT,
    City TEXT(50),
    Street TEXT(50),
    HouseNumber INT,
    Phone TEXT(50),
    Email TEXT(100),
    BirthYear INT,
    IsActive YESNO NOT NULL DEFAULT 0,
    IsVerified YESNO NOT NULL DEFAULT 0,
    IsSubscribed YESNO NOT NULL DEFAULT 0,
    Notes TEXT(255),
    Priority INT,
    cnfName TEXT(50),
    is_default YESNO NOT NULL DEFAULT 0,
    IsDeleted YESNO NOT NULL DEFAULT 0,
    IsLocked YESNO NOT NULL DEFAULT 0
);

-- Schedules (ModalStore). dtDate counts days from 1970-01-01; WeekDays lists weekday numbers 1 to
-- 7 (Monday to Sunday) with commas.
CREATE TABLE Scheduler (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    ScheduleMode TEXT(50),
    ScheduleType INT,
    dtDate INT,
    TimeOfSchedule DATETIME,
    SchedulerMonthDay INT,
    QueryLeft MEMO NOT NULL DEFAULT '',
    Status INT,
    WeekDays TEXT(50)
);

-- The auto-reply settings (FlaggedWriter): one row.
CREATE TABLE AutoReply (
    ID INTEGER PRIMARY KEY,
    IsActive YESNO NOT NULL DEFAULT 0,
    IsVisible YESNO NOT NULL DEFAULT 0,
    IsLocked YESNO NOT NULL DEFAULT 0,
    Title TEXT(255) NOT NULL DEFAULT '',
    IsPinned YESNO NOT NULL DEFAULT 0,
    IsArchived YESNO NOT NULL DEFAULT 0,
    Notes MEMO NOT NULL DEFAULT '',
    IsDefault YESNO NOT NULL DEFAULT 0,
    Code TEXT(255) NOT NULL DEFAULT ''
);
INSERT INTO AutoReply (ID) VALUES (1);

-- The address book: contacts, groups and their members.
CREATE TABLE Contacts (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Mobile TEXT(50),
    Name TEXT(255),
    FirstName TEXT(255),
    Email TEXT(255),
    Extra MEMO,
    GroupName TEXT(255),
    SentCount INT NOT NULL DEFAULT 0,
    LastSent DATETIME
);

CREATE TABLE ContactGroups (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    GroupName TEXT(255)
);

CREATE TABLE GroupMembers (
    GroupID INT,
    ContactID INT
);

-- The tables whose columns frmConvert alters in an older database.
CREATE TABLE PhoneBook (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Firstname TEXT(50),
    Surname TEXT(50),
    Homephone TEXT(50),
    Workphone TEXT(50),
    Mobilephone TEXT(50),
    email TEXT(100),
    fax TEXT(50),
    title TEXT(50),
    address MEMO,
    NumberFrom TEXT(50)
);

CREATE TABLE ErrorReport (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    exception TEXT(255),
    generalerror MEMO
);

CREATE TABLE optionset (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    OptionSchedule1 TEXT(50),
    OptionSchedule2 TEXT(50),
    OptionSchedule3 TEXT(50),
    OptionSchedule4 TEXT(50)
);

CREATE TABLE InternetOutMessages (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    NumberTo TEXT(50)
);

CREATE TABLE SendMessages (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    NumberTo TEXT(50)
);

CREATE TABLE Messages (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    NumberTo TEXT(50)
);

CREATE TABLE InboxMessages (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    NumberFrom TEXT(50)
);
