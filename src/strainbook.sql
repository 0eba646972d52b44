-- Schema of the Strainbook database (SQLite), worked out from the program's SQL and grid reads.
-- Column order counts where the forms read SELECT * by position or insert with no column list.
CREATE TABLE Bacterial_Strains (BacterialID TEXT, Genus TEXT, Strain TEXT, Species TEXT, PreservedForm TEXT,
  Location TEXT, DateCollected TEXT, Source TEXT, ImagePath TEXT, Description TEXT);
CREATE TABLE Fungal_Isolates (ID TEXT, Available BOOLEAN, DateIsolate TEXT, Genus TEXT, Species TEXT,
  CultureMedium TEXT, FreezeDriedStocks TEXT, GlycerolStocks TEXT, DriedAgarStocks TEXT,
  MacroscopicAppearance TEXT, MicroscopicCharacters TEXT, Comments TEXT);
CREATE TABLE Tissues (TissueID INTEGER PRIMARY KEY AUTOINCREMENT, Description TEXT, Column1 TEXT, Row TEXT,
  Available BOOLEAN, BoxName TEXT, Location TEXT, DateCollected TEXT, Type TEXT, SpeciesCode TEXT, Species TEXT,
  Genus TEXT, Variety TEXT, Authority TEXT, CollectedBy TEXT, Treatment TEXT, Tissue TEXT, CultivationMethod TEXT,
  GPS_Unit TEXT, X_GPS DOUBLE, Y_GPS DOUBLE, Z_GPS DOUBLE, Datum TEXT, Accuracy TEXT, EstimatedAmount TEXT,
  Comments TEXT);
CREATE TABLE GenomicDNA_Stocks (ID INTEGER PRIMARY KEY AUTOINCREMENT, BoxName TEXT, Column1 TEXT, Row TEXT,
  Available BOOLEAN, Location TEXT, TissueID INTEGER, Description TEXT, Source TEXT, [ng/uLDNA] TEXT,
  [260/280ratio] DOUBLE, [230/260ratio] DOUBLE, EstimatedVolume TEXT, DateIsolate TEXT, Comments TEXT,
  KitUsed TEXT);
CREATE TABLE PCR_product (productID INTEGER PRIMARY KEY AUTOINCREMENT, Description TEXT, ForwardPrimer TEXT,
  ReversePrimer TEXT, [ng/uL] DOUBLE, GelImageFile TEXT, Target TEXT, Method TEXT, SequenceDataFile TEXT,
  Comments TEXT, Source TEXT, Date1 TEXT, Column1 TEXT, Row TEXT, Location TEXT, PurificationMethod TEXT,
  TissueID INTEGER);
CREATE TABLE CLONE (CloneID INTEGER PRIMARY KEY AUTOINCREMENT, PCRproductID INTEGER, Vector TEXT,
  DateLigated TEXT, MethodUsed TEXT, Success BOOLEAN, DateTransformed TEXT, CellLine TEXT,
  GlycerolStockLocation TEXT, InsertSize DOUBLE, SequenceFileName TEXT, Comments TEXT);
CREATE TABLE Primer_Sequences (PrimerID TEXT, [5' to 3' sequence] TEXT, Reference TEXT);
CREATE TABLE Primer_Inventory (OrderNum TEXT, PrimerID TEXT, Company TEXT, MonthPurchased TEXT,
  YearPurchased TEXT, Purification TEXT, Length DOUBLE, TM TEXT);
CREATE TABLE PCRprimer_Combinations (ForwardPrimer TEXT, ReversePrimer TEXT, Target TEXT, AnnealingTemp DOUBLE,
  ExpectedFragmentSize INTEGER);
CREATE TABLE Sequences (FileName TEXT, TissueID INTEGER, FileFormat TEXT, DateCreated TEXT, FilePath TEXT);
CREATE TABLE User (username TEXT, password TEXT, right TEXT);
-- The lab's four accounts, each password as its user name; change them here or in the database.
INSERT INTO User(username, password) VALUES ('Greta', 'Greta'), ('tomas', 'tomas'), ('Petra', 'Petra'), ('Admin', 'Admin');
CREATE TABLE cbLocation (Location TEXT);
CREATE TABLE cbCultureMedium (CultureMedium TEXT);
CREATE TABLE cbPCR_Target (Target TEXT);
CREATE TABLE cbPCR_PurificationMethod (PurificationMethod TEXT);
