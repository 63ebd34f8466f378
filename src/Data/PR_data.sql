-- Passive Radiators table, as the Passive_Radiators table adapter's SQL and parameters use it.
-- Ships with no rows.
CREATE TABLE [Passive Radiators] (
    [PR_name] nvarchar(100) NOT NULL PRIMARY KEY,
    [Mfg] nvarchar(100),
    [Part Number] nvarchar(100),
    [Fs] float,
    [Vas] float,
    [Sd] float,
    [Rms] float,
    [Cms] float,
    [Qms] float,
    [Mms] float,
    [Xmax] float
);
