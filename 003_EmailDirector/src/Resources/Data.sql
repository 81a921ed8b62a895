-- The data database (AppState.DataConnectionString; My.Resources "accdb", AccessDatabase):
-- the tables and columns that the program's visible SQL and reader column names use.

-- ComboItemsForm2.Save.vb
CREATE TABLE [tbluserstamp] (
    [User] TEXT,
    [Valid] TEXT
);

CREATE TABLE [tblUsers] (
    [ClientName] TEXT,
    [Username] TEXT,
    [Password] TEXT,
    [Firstname] TEXT,
    [Middlename] TEXT,
    [Surname] TEXT,
    [Address] TEXT,
    [Suburb] TEXT,
    [Postcode] TEXT,
    [State] TEXT,
    [Country] TEXT,
    [ContactMobile] TEXT,
    [ContactPhone] TEXT,
    [ContactEmail] TEXT,
    [Comment] TEXT,
    [CreditCard] TEXT,
    [User] TEXT,
    [Type] TEXT,
    [EncryptedBy] TEXT
);

-- ComboItemsForm3.Save.vb
CREATE TABLE [PatientEmail] (
    [JobID] TEXT,
    [PatientDBID] TEXT
);

CREATE TABLE [HeldMail] (
    [PatientDBID] TEXT,
    [PatientFName] TEXT,
    [PatientMName] TEXT,
    [PatientLName] TEXT,
    [TypeOfJob] TEXT,
    [SrcEmailID] TEXT,
    [SrcDispName] TEXT,
    [DestEmailID1] TEXT,
    [DestDispName1] TEXT,
    [DestEmailID2] TEXT,
    [DestDispName2] TEXT,
    [DestEmailID3] TEXT,
    [DestDispName3] TEXT,
    [DestEmailID4] TEXT,
    [DestDispName4] TEXT,
    [SrcEmailAlias] TEXT,
    [DestEmailAlias1] TEXT,
    [DestEmailAlias2] TEXT,
    [DestEmailAlias3] TEXT,
    [DestEmailAlias4] TEXT,
    [JobID] TEXT
);

-- RecordsForm.vb
CREATE TABLE [tblAttachments] (
    [AttachmentName] TEXT,
    [AttachmentPath] TEXT
);

CREATE TABLE [tblCommunicationAttachments] (
    [AttachmentPath] TEXT
);
