-- The settings and accounts database (AppState.SettingsConnectionString; My.Resources "mdb", MdbDatabase):
-- the tables and columns that the program's visible SQL and reader column names use.

-- BulkMailForm.vb: Select * From [Voyager] WHERE [ID] = @ID
CREATE TABLE [Voyager] (
    [ID] INTEGER PRIMARY KEY,
    [SMTP_Host] TEXT,
    [SMTP_Port] INTEGER,
    [SMTP_Account_Name] TEXT,
    [SMTP_Account_Password] TEXT,
    [SMTP_Authentication_Method] INTEGER,
    [TempSMTP_Host] TEXT,
    [TempSMTP_Port] INTEGER,
    [TempSMTP_Account_Name] TEXT,
    [TempSMTP_Account_Password] TEXT,
    [TempSMTP_Authentication_Method] INTEGER
);
