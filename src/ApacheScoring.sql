-- Schema of the tables that the APACHE II score card reads and writes (MariaDB).
CREATE TABLE IF NOT EXISTS Patient (
    PTN_NO VARCHAR(20) NOT NULL PRIMARY KEY,
    PTN_NAME VARCHAR(100),
    PTN_DAYAGE INT
);

CREATE TABLE IF NOT EXISTS InPatient (
    IpNo VARCHAR(20) NOT NULL PRIMARY KEY,
    PtNo VARCHAR(20) NOT NULL,
    RMallSlno VARCHAR(20),
    BedCode VARCHAR(20)
);

CREATE TABLE IF NOT EXISTS Vitals (
    VitalSlno INT AUTO_INCREMENT PRIMARY KEY,
    IpNo VARCHAR(20) NOT NULL,
    VitalDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    tempertre DECIMAL(4,1),
    HeartPulse INT,
    Respr INT
);

CREATE TABLE IF NOT EXISTS LabResult (
    ResultSlno INT AUTO_INCREMENT PRIMARY KEY,
    PtNo VARCHAR(20) NOT NULL,
    PDCODE VARCHAR(20) NOT NULL,
    ResultDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ResultA VARCHAR(50),
    ResultB VARCHAR(50)
);

-- One row: the lab test code and name of each lab score card.
CREATE TABLE IF NOT EXISTS ApacheSettings (
    ArterialpHCode VARCHAR(20), ArterialpHName VARCHAR(100),
    SerumSodiumCode VARCHAR(20), SerumSodiumName VARCHAR(100),
    SerumPotassiumCode VARCHAR(20), SerumPotassiumName VARCHAR(100),
    SerumCreatinineWithCode VARCHAR(20), SerumCreatinineWithName VARCHAR(100),
    SerumCreatinineWithOutCode VARCHAR(20), SerumCreatinineWithOutName VARCHAR(100),
    HaematocritCode VARCHAR(20), HaematocritName VARCHAR(100),
    WBCCode VARCHAR(20), WBCName VARCHAR(100)
);

-- A saved score: the text of each chosen option, the total and the predicted death %.
CREATE TABLE IF NOT EXISTS PatientApacheScore (
    ApaKey INT AUTO_INCREMENT PRIMARY KEY,
    PtNo VARCHAR(20) NOT NULL,
    VscSlno VARCHAR(20),
    DoCode VARCHAR(20),
    RmSlno VARCHAR(20),
    BdCode VARCHAR(20),
    MultiHospitalCode VARCHAR(20),
    Temprature VARCHAR(30),
    Mean VARCHAR(30),
    HeartRate VARCHAR(30),
    RespitoryRate VARCHAR(30),
    Fio2 VARCHAR(30),
    Fio2PaO2 VARCHAR(30),
    Abgs VARCHAR(30),
    ArtrtialPh VARCHAR(30),
    SerumSodium VARCHAR(30),
    SerumPottasium VARCHAR(30),
    Haematocrit VARCHAR(30),
    SerumCreatWith VARCHAR(30),
    SerumCreateWithout VARCHAR(30),
    Wbc VARCHAR(30),
    Glasgow VARCHAR(30),
    Age VARCHAR(30),
    ChronicOrgan VARCHAR(30),
    ApacheScore INT,
    DeathRate DECIMAL(5,2)
);
