-- ValraZo's database: the tables that the program expects to find (its start-up creates
-- tblOmatTyöt, tblOmienTöidenOsat, tblOsienTyöt and tblHinnastot, and adds the newer columns
-- with ALTER TABLE), and the one company row that it reads. Scripted as SQL Server Management
-- Studio scripts tables.
SET ANSI_NULLS ON
GO
SET QUOTED_IDENTIFIER ON
GO
CREATE TABLE [dbo].[tblAsiakkaat](
	[Rivi] [bigint] IDENTITY(1,1) NOT NULL,
	[AsiakkaanNimi] [nvarchar](max) NULL,
	[Laskutusosoite] [nvarchar](max) NULL,
	[Postinumero] [nvarchar](5) NULL,
	[Postitoimipaikka] [nvarchar](50) NULL,
	[Puhelin] [nvarchar](50) NULL,
	[GSM] [nvarchar](50) NULL,
	[Sähköposti] [nvarchar](50) NULL,
	[Ytunnus] [nchar](10) NULL,
 CONSTRAINT [PK_tblAsiakkaat] PRIMARY KEY CLUSTERED 
(
	[Rivi] ASC
)
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblAutot](
	[Rivi] [bigint] IDENTITY(1,1) NOT NULL,
	[Rekisteritunnus] [nvarchar](10) NULL,
	[Merkki] [nvarchar](50) NULL,
	[Malli] [nvarchar](50) NULL,
	[Vuosimalli] [nvarchar](50) NULL,
	[Huom] [nvarchar](max) NULL,
	[km] [nvarchar](50) NULL,
 CONSTRAINT [PK_tblAutot] PRIMARY KEY CLUSTERED 
(
	[Rivi] ASC
)
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblLaskut](
	[Rivi] [bigint] IDENTITY(1,1) NOT NULL,
	[Valmis] [bit] NOT NULL,
	[Laskunpvm] [datetime] NULL,
	[Viitenumero] [nvarchar](50) NULL,
	[Eräpvm] [datetime] NULL,
	[Yhteensä_eur] [decimal](18, 2) NULL,
	[ALV_eur] [decimal](18, 2) NULL,
	[Asiakasviite] [nvarchar](max) NULL,
	[Laskutuslisä] [decimal](18, 2) NULL,
	[ALV_nolla] [bit] NOT NULL,
	[Maksettu] [bit] NOT NULL,
	[Laskunumero] [bigint] NULL,
	[TyötYhteensä_eur] [decimal](18, 2) NULL,
	[OsatYhteensä_eur] [decimal](18, 2) NULL,
	[Maksutapa] [nvarchar](50) NULL,
	[km] [nvarchar](50) NULL,
	[Lisätiedot] [nvarchar](max) NULL,
	[AsentajaTunnus] [nvarchar](130) NULL,
	[OmRivi] [bigint] NULL,
	[HaRivi] [bigint] NULL,
	[MaRivi] [bigint] NULL,
	[Pientarvike] [nvarchar](80) NULL,
	[Autorivi] [bigint] NULL,
	[Maksaja] [nvarchar](3) NULL,
 CONSTRAINT [PK_tblLaskut] PRIMARY KEY CLUSTERED 
(
	[Rivi] ASC
)
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblLaskunAutot](
	[LaskuRivi] [bigint] NULL,
	[Rivi] [bigint] NULL,
	[Rekisteritunnus] [nvarchar](10) NULL,
	[Merkki] [nvarchar](50) NULL,
	[Malli] [nvarchar](50) NULL,
	[Vuosimalli] [nvarchar](50) NULL,
	[Huom] [nvarchar](max) NULL,
	[km] [nvarchar](50) NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblLaskunbAsiakkaat](
	[LaskuRivi] [bigint] NULL,
	[AsiakasRivi] [bigint] NULL,
	[Rooli] [nvarchar](5) NULL,
	[AsiakkaanNimi] [nvarchar](max) NULL,
	[Laskutusosoite] [nvarchar](max) NULL,
	[Postinumero] [nvarchar](5) NULL,
	[Postitoimipaikka] [nvarchar](50) NULL,
	[Puhelin] [nvarchar](50) NULL,
	[GSM] [nvarchar](50) NULL,
	[Sähköposti] [nvarchar](50) NULL,
	[Ytunnus] [nchar](10) NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblTyöerittely](
	[Laskurivi] [bigint] NULL,
	[Rivi] [int] NULL,
	[Kuvaus] [nvarchar](max) NULL,
	[Määrä] [decimal](18, 2) NULL,
	[Yksikkö] [nvarchar](50) NULL,
	[Veloitus] [decimal](18, 2) NULL,
	[AleProsentti] [decimal](18, 2) NULL,
	[Yhteensä] [decimal](18, 2) NULL,
	[YhteensäALV] [decimal](18, 2) NULL,
	[ALV] [decimal](18, 2) NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblOsaerittely](
	[Laskurivi] [bigint] NULL,
	[Rivi] [int] NULL,
	[Kuvaus] [nvarchar](max) NULL,
	[Määrä] [decimal](18, 2) NULL,
	[Yksikkö] [nvarchar](50) NULL,
	[Veloitus] [decimal](18, 2) NULL,
	[AleProsentti] [decimal](18, 2) NULL,
	[Yhteensä] [decimal](18, 2) NULL,
	[YhteensäALV] [decimal](18, 2) NULL,
	[ALV] [decimal](18, 2) NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblYritys](
	[Rivi] [bigint] IDENTITY(1,1) NOT NULL,
	[Nimi] [nvarchar](max) NULL,
	[Osoite] [nvarchar](50) NULL,
	[Postinumero] [nvarchar](5) NULL,
	[Postitoimipaikka] [nvarchar](50) NULL,
	[Puhelin] [nvarchar](50) NULL,
	[Faxi] [nvarchar](50) NULL,
	[Ytunnus] [nvarchar](10) NULL,
	[Tuntiveloitus] [decimal](18, 2) NULL,
	[ALVpros] [decimal](18, 2) NULL,
	[Pankki] [nvarchar](50) NULL,
	[Pankkitili1] [nvarchar](50) NULL,
	[Pankkitili2] [nvarchar](50) NULL,
	[Kotipaikka] [nvarchar](50) NULL,
	[Maksuehto] [tinyint] NULL,
	[Huomautusaika] [tinyint] NULL,
	[Viivästykorko] [decimal](18, 2) NULL,
	[Allekirjoituspaikka] [nvarchar](80) NULL,
	[Maksukehoitus] [decimal](18, 2) NULL,
	[Tulosteita] [tinyint] NULL,
	[Laskutuslisä] [decimal](18, 2) NULL,
	[Demopvm] [datetime] NULL,
	[Tunnus] [nvarchar](30) NULL,
	[Lisenssi] [nvarchar](max) NULL,
	[Sähköposti] [nvarchar](max) NULL,
	[Logo] [nvarchar](max) NULL,
	[Seuraavanro] [bigint] NULL,
	[Pientarvike] [nvarchar](80) NULL,
	[IBAN] [nvarchar](80) NULL,
	[BIC] [nvarchar](80) NULL,
	[TekstitIsolla] [int] NULL,
	[AleSarake] [bit] NULL,
	[SMTP] [nvarchar](200) NULL,
	[Demopvm2] [nvarchar](max) NULL,
 CONSTRAINT [PK_tblYritys] PRIMARY KEY CLUSTERED 
(
	[Rivi] ASC
)
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblPostinumerot](
	[Postinumero] [nvarchar](5) NOT NULL,
	[Postitoimipaikka] [nvarchar](50) NULL,
	[Postitoimipaikka_sw] [nvarchar](50) NULL,
	[Kieli] [tinyint] NULL,
 CONSTRAINT [PK_tblPostinumerot] PRIMARY KEY CLUSTERED 
(
	[Postinumero] ASC
)
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblAsentajat](
	[Tunnus] [nvarchar](130) NOT NULL,
 CONSTRAINT [PK_tblAsentajat] PRIMARY KEY CLUSTERED 
(
	[Tunnus] ASC
)
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblMaksutavat](
	[Tapa] [nvarchar](50) NOT NULL,
 CONSTRAINT [PK_tblMaksutavat] PRIMARY KEY CLUSTERED 
(
	[Tapa] ASC
)
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblVaraosaVarasto](
	[Koodi] [nvarchar](max) NULL,
	[Varaosanimike] [nvarchar](max) NULL,
	[Yksikköhinta] [nvarchar](max) NULL,
	[Yksikkö] [nvarchar](max) NULL,
	[Toimittaja] [nvarchar](max) NULL,
	[Määrä] [nvarchar](max) NULL,
	[Netto] [nvarchar](max) NULL,
	[Rivi] [bigint] IDENTITY(1,1) NOT NULL,
 CONSTRAINT [PK_tblVaraosaVarasto] PRIMARY KEY CLUSTERED 
(
	[Rivi] ASC
)
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
CREATE TABLE [dbo].[tblAjanvaraus](
	[Vuosi] [int] NULL,
	[Viikko] [int] NULL,
	[Viikonpv] [nvarchar](20) NULL,
	[Aika] [nvarchar](5) NULL,
	[Pvm] [datetime] NULL,
	[Rekisteritunnus] [nvarchar](10) NULL,
	[Merkki] [nvarchar](50) NULL,
	[Malli] [nvarchar](50) NULL,
	[Työ] [nvarchar](max) NULL,
	[Yhteenveto] [nvarchar](max) NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
GO
INSERT [dbo].[tblYritys] ([Seuraavanro]) VALUES (1)
GO
