-- The SFB database: the four tables that SFBDataSet and its table adapters read and write.
CREATE TABLE [dbo].[Tickers] (
    [RecID] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Symbol] NVARCHAR(50) NULL,
    [Range] SMALLINT NULL,
    [Desc] NVARCHAR(50) NULL,
    [LastTrade] DECIMAL(18, 4) NULL,
    [LastTradeDate] NVARCHAR(50) NULL,
    [LastTradeTime] NVARCHAR(50) NULL,
    [Change] DECIMAL(18, 4) NULL,
    [LastOpen] DECIMAL(18, 4) NULL,
    [LastHigh] DECIMAL(18, 4) NULL,
    [LastLow] DECIMAL(18, 4) NULL
);
CREATE TABLE [dbo].[History] (
    [ID] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Date] NVARCHAR(50) NULL,
    [Open] DECIMAL(18, 4) NULL,
    [High] DECIMAL(18, 4) NULL,
    [Low] DECIMAL(18, 4) NULL,
    [Close] DECIMAL(18, 4) NULL,
    [Volume] BIGINT NULL,
    [AdjClose] DECIMAL(18, 4) NULL,
    [TickerID] INT NULL
);
CREATE TABLE [dbo].[Settings] (
    [RecID] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Style] SMALLINT NULL,
    [Wide] BIT NULL,
    [High] BIT NULL,
    [MA1] BIGINT NULL,
    [MA2] BIGINT NULL,
    [ZigZag] BIGINT NULL,
    [ZigZagVisible] BIT NULL,
    [MA1Color] NVARCHAR(50) NULL,
    [MA2Color] NVARCHAR(50) NULL,
    [ZigZagColor] NVARCHAR(50) NULL,
    [LineColor] NVARCHAR(50) NULL,
    [LineThick] BIT NULL,
    [MainLineColor] NVARCHAR(50) NULL,
    [Trend1LineColor] NVARCHAR(50) NULL,
    [Trend1LineThick] BIT NULL,
    [Trend2LineColor] NVARCHAR(50) NULL,
    [Trend2LineThick] BIT NULL,
    [Progressive] BIT NULL,
    [DecimalPlaces] SMALLINT NULL,
    [Coordinates] BIT NULL,
    [Period] SMALLINT NULL,
    [Trend1DrawMode] SMALLINT NULL,
    [Trend2DrawMode] SMALLINT NULL,
    [DrawingTool] SMALLINT NULL,
    [Trend1DrawArcs] BIT NULL,
    [LastTicker] SMALLINT NULL
);
CREATE TABLE [dbo].[SysSetup] (
    [ID] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CLK] NVARCHAR(50) NULL,
    [PID] NVARCHAR(50) NULL,
    [SetupCodes] NVARCHAR(MAX) NULL,
    [RC] SMALLINT NULL,
    [CodeVal] NVARCHAR(MAX) NULL,
    [DVal] NVARCHAR(MAX) NULL,
    [UserName] NVARCHAR(50) NULL
);
