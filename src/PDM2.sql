-- PDM2.mdb (ObjConn2, objConnPWD): ports, settings, e-mail addresses, and the second message
-- and tool tables.
CREATE TABLE Discover (
    COM SMALLINT PRIMARY KEY,
    Dispenser VARCHAR(8),
    Enabled TINYINT,
    [Port Status] TINYINT,
    Send TINYINT,
    Setpoint TINYINT,
    Remaining TINYINT,
    IPAddress VARCHAR(50)
);

CREATE TABLE Settings (
    ID VARCHAR(255) PRIMARY KEY,
    Setting VARCHAR(255)
);

CREATE TABLE Email (
    email VARCHAR(255) PRIMARY KEY,
    ID INT,
    settings INT
);

CREATE TABLE Messages (
    ID INT PRIMARY KEY,
    [Current Pressure] TINYINT,
    [Cycle Count] VARCHAR(50),
    [Date] DATETIME,
    [Differential Pressure] TINYINT,
    [Dispenser Current] SMALLINT,
    Message VARCHAR(255),
    MessageType INT,
    [Regulator Pressure] TINYINT,
    [Serial Number] VARCHAR(8),
    Severity TINYINT,
    [Time] VARCHAR(15),
    [Tool Current] SMALLINT,
    [Tool Cycle Count] VARCHAR(50),
    [Tool Serial Number] VARCHAR(8),
    Location VARCHAR(100)
);

CREATE TABLE Tool (
    UniqueID INT PRIMARY KEY,
    [Serial Number] INT,
    [Last Message] INT,
    [Cycle Count] INT,
    [Adjusted Counts] INT,
    Adjusted INT
);

INSERT INTO Settings (ID, Setting) VALUES ('Online', '1');
INSERT INTO Settings (ID, Setting) VALUES ('Timer', '10');
INSERT INTO Settings (ID, Setting) VALUES ('Metric', '0');
INSERT INTO Settings (ID, Setting) VALUES ('SMTP', '');
INSERT INTO Settings (ID, Setting) VALUES ('From', '');
INSERT INTO Settings (ID, Setting) VALUES ('EmailEnabled', '0');

INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (1, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (2, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (3, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (4, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (5, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (6, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (7, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (8, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (9, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (10, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (11, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (12, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (13, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (14, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (15, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (16, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (17, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (18, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (19, '0', 0, 0, 0, 0, 0, '0.0.0.0');
INSERT INTO Discover (COM, Dispenser, Enabled, [Port Status], Send, Setpoint, Remaining, IPAddress) VALUES (20, '0', 0, 0, 0, 0, 0, '0.0.0.0');
