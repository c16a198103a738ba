-- Database CarTracker: the tables of CarTrackerDataSet, with a few colours, makes and car types
-- (the program has no screen to add them) and two listings to browse.
CREATE TABLE [dbo].[Color] (
    [ColorID] int IDENTITY(1,1) PRIMARY KEY,
    [ColorName] nvarchar(30) NOT NULL,
    [Metallic] bit NOT NULL
)
GO
CREATE TABLE [dbo].[Make] (
    [MakeID] int IDENTITY(1,1) PRIMARY KEY,
    [MakeName] nvarchar(40) NOT NULL,
    [Country] nvarchar(40) NOT NULL
)
GO
CREATE TABLE [dbo].[CarType] (
    [CarTypeID] int IDENTITY(1,1) PRIMARY KEY,
    [CarTypeName] nvarchar(20) NOT NULL,
    [NumberOfDoors] int NOT NULL
)
GO
CREATE TABLE [dbo].[Listing] (
    [ListingID] int IDENTITY(1,1) PRIMARY KEY,
    [ColorID] int NOT NULL CONSTRAINT [FK_Listing_Color] REFERENCES [dbo].[Color] ([ColorID]),
    [MakeID] int NOT NULL CONSTRAINT [FK_Listing_Make] REFERENCES [dbo].[Make] ([MakeID]),
    [CarTypeID] int NOT NULL CONSTRAINT [FK_Listing_CarType] REFERENCES [dbo].[CarType] ([CarTypeID]),
    [DateSeen] datetime NOT NULL,
    [Year] nvarchar(4) NOT NULL,
    [Price] money NOT NULL,
    [Cylinder] smallint NOT NULL,
    [HP] smallint NOT NULL,
    [URL] nvarchar(250) NOT NULL,
    [EPGCity] smallint NULL,
    [EPGHighway] smallint NULL,
    [Notes] nvarchar(250) NULL
)
GO
INSERT INTO [dbo].[Color] ([ColorName], [Metallic]) VALUES (N'Red', 0);
INSERT INTO [dbo].[Color] ([ColorName], [Metallic]) VALUES (N'Silver', 1);
INSERT INTO [dbo].[Color] ([ColorName], [Metallic]) VALUES (N'Dark Blue', 1);
INSERT INTO [dbo].[Color] ([ColorName], [Metallic]) VALUES (N'White', 0);
INSERT INTO [dbo].[Make] ([MakeName], [Country]) VALUES (N'Toyota', N'Japan');
INSERT INTO [dbo].[Make] ([MakeName], [Country]) VALUES (N'Ford', N'USA');
INSERT INTO [dbo].[Make] ([MakeName], [Country]) VALUES (N'Volkswagen', N'Germany');
INSERT INTO [dbo].[CarType] ([CarTypeName], [NumberOfDoors]) VALUES (N'Sedan', 4);
INSERT INTO [dbo].[CarType] ([CarTypeName], [NumberOfDoors]) VALUES (N'Coupe', 2);
INSERT INTO [dbo].[CarType] ([CarTypeName], [NumberOfDoors]) VALUES (N'Station Wagon', 5);
INSERT INTO [dbo].[Listing] ([ColorID], [MakeID], [CarTypeID], [DateSeen], [Year], [Price], [Cylinder], [HP], [URL], [EPGCity], [EPGHighway], [Notes])
    VALUES (2, 1, 1, '2007-05-12 00:00:00.000', N'2006', 18500, 4, 158, N'http://localhost/listings/1', 24, 33, N'One owner');
INSERT INTO [dbo].[Listing] ([ColorID], [MakeID], [CarTypeID], [DateSeen], [Year], [Price], [Cylinder], [HP], [URL], [EPGCity], [EPGHighway], [Notes])
    VALUES (1, 2, 2, '2007-06-02 00:00:00.000', N'2005', 21995.5, 8, 300, N'http://localhost/listings/2', NULL, NULL, NULL);
GO
