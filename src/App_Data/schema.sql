CREATE TABLE HostTypes (
    HostTypeID INTEGER PRIMARY KEY,
    HostType TEXT NOT NULL
);

CREATE TABLE OperatingSystems (
    OperatingSystemID INTEGER PRIMARY KEY,
    HostTypeID INTEGER NOT NULL REFERENCES HostTypes (HostTypeID),
    OperatingSystem TEXT NOT NULL,
    ADAttribute TEXT NOT NULL,
    HeartbeatStartHour INTEGER NOT NULL CHECK (HeartbeatStartHour BETWEEN 0 AND 23),
    HeartbeatEndHour INTEGER NOT NULL CHECK (HeartbeatEndHour BETWEEN 0 AND 23)
);
