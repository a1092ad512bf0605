-- banddata.mdb: the tables and columns that the program reads and writes, with the least data it
-- needs to start: one bank (a bank exists only as the bankname of its channels), one range and the
-- saved settings. Steps, modes, tones and codes are stored as positions in the program's lists.

CREATE TABLE channels (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    channel INT DEFAULT 0,
    bankname TEXT DEFAULT '',
    freqname TEXT DEFAULT '',
    freqdescription TEXT DEFAULT '',
    freq INT DEFAULT 0,
    mode INT DEFAULT 0,
    step INT DEFAULT 0,
    shiftoffset INT DEFAULT 0,
    shiftoffsetfreq INT DEFAULT 0,
    tone INT DEFAULT 0,
    tonefreq INT DEFAULT 0,
    ctcss INT DEFAULT 0,
    ctcssfreq INT DEFAULT 0,
    dcs INT DEFAULT 0,
    dcscode INT DEFAULT 0,
    reverse INT DEFAULT 0,
    lockout INT DEFAULT 0,
    priority INT DEFAULT 0,
    att INT DEFAULT 0,
    squelch INT DEFAULT 0,
    callcounter INT DEFAULT 0
);

CREATE TABLE ranges (
    rangename TEXT DEFAULT '',
    freqlo INT DEFAULT 0,
    freqhi INT DEFAULT 0,
    step INT DEFAULT 0,
    mode INT DEFAULT 0
);

CREATE TABLE ignorefreqs (
    freq INT PRIMARY KEY
);

CREATE TABLE logging (
    [timestamp] TEXT DEFAULT '',
    frequency INT DEFAULT 0,
    [group] TEXT DEFAULT '',
    description TEXT DEFAULT ''
);

-- One row: check boxes as 1 or 0, lists as their selected index, track bars as their value.
CREATE TABLE driver (
    UseDelay INT DEFAULT 0,
    UseScanDelay INT DEFAULT 0,
    UseScanDelayType INT DEFAULT 0,
    UsePriority INT DEFAULT 0,
    UsePriorityInterval INT DEFAULT 0,
    UseStepsize INT DEFAULT 0,
    UseSquelch INT DEFAULT 0,
    UseAtt INT DEFAULT 0,
    UseLogfile INT DEFAULT 0,
    UseLightOnSignal INT DEFAULT 0,
    UseScanSpeed INT DEFAULT 0,
    UseScanBank INT DEFAULT 0,
    UseIgnore INT DEFAULT 0
);

INSERT INTO channels (channel, bankname, freqname, freqdescription, freq, mode, step)
    VALUES (0, 'Bank 1', 'CALL', 'Calling channel', 145500000, 0, 0);

INSERT INTO ranges (rangename, freqlo, freqhi, step, mode)
    VALUES ('2 m', 144000000, 146000000, 3, 0);

INSERT INTO driver (UseDelay, UseScanDelay, UseScanDelayType, UsePriority, UsePriorityInterval,
                    UseStepsize, UseSquelch, UseAtt, UseLogfile, UseLightOnSignal, UseScanSpeed,
                    UseScanBank, UseIgnore)
    VALUES (0, 2, 0, 0, 0, 7, 3, 0, 0, 1, 25, 0, 0);
