-- Schema of the casualty department's data (PostgreSQL). Safe to run again: it creates only what is missing.
CREATE TABLE IF NOT EXISTS TriageMaster (
    TriageCode    varchar(10)  PRIMARY KEY,
    TriageName    varchar(50)  NOT NULL,
    TriageDefault char(1)      NOT NULL,  -- I, O, W, D or E: the legend that shows the row
    LegendName    varchar(20)  NOT NULL,
    Color         varchar(20)  NOT NULL
);

CREATE TABLE IF NOT EXISTS ObservationMarking (
    SlNo      serial       PRIMARY KEY,
    VisitNo   varchar(20)  NOT NULL,
    DocCode   varchar(20),
    PtNo      varchar(20)  NOT NULL,
    VisitDate date         NOT NULL,
    BedCode   varchar(20),
    BedCodeIP varchar(20),
    RoomCode  varchar(20),
    HospCode  varchar(20),
    UserCode  varchar(20)
);

CREATE TABLE IF NOT EXISTS HSCategoryList (
    SlNo         serial       PRIMARY KEY,
    Category     varchar(30)  NOT NULL,
    LoadType     varchar(30)  NOT NULL,
    ScreenID     varchar(20)  NOT NULL,
    HospCode     varchar(20)  NOT NULL,
    CategoryName varchar(100) NOT NULL
);
