-- The CISearch database: the tables of CISDB1DataSet with their keys, and the rows the programs
-- read at start. Settings row 1 holds the trial start date, encrypted as Query.checkexpiery reads it.
CREATE TABLE [dbo].[catalogtable] (
    [catname] nvarchar(100) NOT NULL PRIMARY KEY,
    [catlocation] nvarchar(250) NULL,
    [catsize] int NULL,
    [numberofdocs] int NULL,
    [catstatus] nvarchar(200) NULL,
    [excluded] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[scopetable] (
    [target_location] nvarchar(250) NOT NULL PRIMARY KEY,
    [logon_username] nvarchar(50) NULL,
    [logon_password] nvarchar(50) NULL,
    [exclude_path] nvarchar(50) NULL,
    [owner_catalog] nvarchar(100) NULL,
    [scopeid] nvarchar(250) NULL
)
GO
CREATE TABLE [dbo].[searchstartpoints] (
    [locationpath] nvarchar(250) NOT NULL PRIMARY KEY,
    [locationdescription] nvarchar(100) NULL
)
GO
CREATE TABLE [dbo].[lic] (
    [lic_name] nvarchar(100) NOT NULL PRIMARY KEY,
    [dategenerated] nvarchar(50) NULL,
    [lic_key] nvarchar(150) NULL,
    [usercount] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Settings] (
    [idnumber] int NOT NULL PRIMARY KEY,
    [imagepath] nvarchar(250) NULL,
    [imagepath2] nvarchar(250) NULL,
    [securityenabled] nvarchar(50) NULL,
    [adminpassword] nvarchar(50) NULL,
    [headingcolor] nvarchar(50) NULL,
    [textcolor] nvarchar(50) NULL,
    [corpname] nvarchar(250) NULL,
    [hyperlinkcolor] nvarchar(50) NULL,
    [secenb_initresults] int NULL
)
GO
INSERT INTO [dbo].[lic] ([lic_name], [dategenerated], [lic_key], [usercount]) VALUES (N'Unregistered', N'01/01/2008', N'', N'0')
GO
INSERT INTO [dbo].[Settings] ([idnumber], [imagepath], [imagepath2], [securityenabled], [adminpassword], [headingcolor], [textcolor], [corpname], [hyperlinkcolor], [secenb_initresults]) VALUES (0, N'', N'', N'False', N'', N'-16777216', N'-16777216', N'Your Company', N'-16776961', 150)
GO
INSERT INTO [dbo].[Settings] ([idnumber], [imagepath]) VALUES (1, N'Wwg20j+2ay759Q159nkq/w==')
GO
