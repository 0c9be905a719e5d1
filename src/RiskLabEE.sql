-- RiskLabEE: the tables that RiskLab reads and writes.
CREATE TABLE Starter (
    ID INT PRIMARY KEY,
    Name NVARCHAR(100),
    VER NVARCHAR(20),
    ADR NVARCHAR(200),
    UN NVARCHAR(100),
    UP NVARCHAR(100)
);
CREATE TABLE Experts (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Name NVARCHAR(200),
    Position NVARCHAR(200),
    Status INT,
    ORG NVARCHAR(200)
);
CREATE TABLE Projects (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Name NVARCHAR(200),
    ORG NVARCHAR(200)
);
CREATE TABLE Risks (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    PID INT,
    Code NVARCHAR(20),
    Name NVARCHAR(400),
    Source NVARCHAR(200),
    Impact FLOAT,
    Probability FLOAT
);
INSERT INTO Starter (ID, Name, VER, ADR, UN, UP) VALUES (1, 'RiskLab', '1.0', 'http://127.0.0.1:8731', 'risklab', 'risklab');
