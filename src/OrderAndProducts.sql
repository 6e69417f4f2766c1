CREATE TABLE [dbo].[Customer Info] (
    [FirstName]      NVARCHAR (50) NOT NULL,
    [LastName]       NVARCHAR (50) NOT NULL,
    [Address]        NVARCHAR (50) NOT NULL,
    [City]           NVARCHAR (50) NOT NULL,
    [State]          NCHAR (10)    NOT NULL,
    [Zip]            NCHAR (10)    NOT NULL,
    [Email]          NVARCHAR (50) NULL,
    [Phone]          NVARCHAR (50) NULL,
    [Mobile]         NVARCHAR (50) NULL,
    [CustomerNumber] NVARCHAR (50) NOT NULL,
    CONSTRAINT [PK_Customer Info] PRIMARY KEY ([CustomerNumber] ASC)
);

CREATE TABLE [dbo].[OrderAndProducts] (
    [OrderNumber]    NVARCHAR (50) NOT NULL,
    [Large]          NCHAR (10)    NULL,
    [Medium]         NCHAR (10)    NULL,
    [Small]          NCHAR (10)    NULL,
    [CustomerNumber] NVARCHAR (50) NOT NULL,
    CONSTRAINT [PK_OrderAndProducts] PRIMARY KEY ([OrderNumber] ASC)
);
