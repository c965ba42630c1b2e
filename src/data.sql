-- Schema and sample data of data.mdb (the airport database), a SQLite file read through the ADODB
-- stand-in. The build makes data.mdb from this file when the output folder has none yet.
-- Lat/Long are "N37-39.0"/"W097-25.9" (degrees-minutes), Std and Day the standard and daylight
-- offsets from UTC in hours, ZoneCode a zone of TZONES.DAT. Default is a Yes/No column (0/1).

CREATE TABLE tblAirports (ID INTEGER PRIMARY KEY AUTOINCREMENT, Ident TEXT COLLATE NOCASE, City TEXT COLLATE NOCASE,
  State TEXT, Lat TEXT, Long TEXT, Std REAL, Day REAL, ZoneCode TEXT, Comments TEXT);
CREATE TABLE tblFBOs (ID INTEGER PRIMARY KEY AUTOINCREMENT, AirportID INTEGER, Name TEXT, PhoneNumber TEXT, Freq TEXT,
  "Default" BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE tblCrewHotels (ID INTEGER PRIMARY KEY AUTOINCREMENT, AirportID INTEGER, Name TEXT, PhoneNumber TEXT,
  "Default" BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE tblPaxHotels (ID INTEGER PRIMARY KEY AUTOINCREMENT, AirportID INTEGER, Name TEXT, PhoneNumber TEXT,
  "Default" BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE tblLimos (ID INTEGER PRIMARY KEY AUTOINCREMENT, AirportID INTEGER, Name TEXT, PhoneNumber TEXT,
  "Default" BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE tblCatering (ID INTEGER PRIMARY KEY AUTOINCREMENT, AirportID INTEGER, Name TEXT, PhoneNumber TEXT,
  "Default" BOOLEAN NOT NULL DEFAULT 0);

INSERT INTO tblAirports (ID, Ident, City, State, Lat, Long, Std, Day, ZoneCode, Comments) VALUES
 (1, 'KICT', 'Wichita', 'KS', 'N37-39.0', 'W097-25.9', -6, -5, 'C', 'Customs on request'),
 (2, 'KTEB', 'Teterboro', 'NJ', 'N40-51.0', 'W074-03.6', -5, -4, 'E', 'Noise limits, no stage 2 jets'),
 (3, 'KBOS', 'Boston', 'MA', 'N42-21.8', 'W071-00.4', -5, -4, 'E', ''),
 (4, 'KDEN', 'Denver', 'CO', 'N39-51.7', 'W104-40.4', -7, -6, 'M', ''),
 (5, 'KLAX', 'Los Angeles', 'CA', 'N33-56.5', 'W118-24.5', -8, -7, 'P', ''),
 (6, 'KVNY', 'Van Nuys', 'CA', 'N34-12.6', 'W118-29.4', -8, -7, 'P', 'Curfew 2200-0700 for noisy jets'),
 (7, 'KORD', 'Chicago', 'IL', 'N41-58.6', 'W087-54.5', -6, -5, 'C', 'Slot reservation required'),
 (8, 'KDAL', 'Dallas', 'TX', 'N32-50.8', 'W096-51.1', -6, -5, 'C', ''),
 (9, 'KATL', 'Atlanta', 'GA', 'N33-38.2', 'W084-25.6', -5, -4, 'E', ''),
 (10, 'KSEA', 'Seattle', 'WA', 'N47-27.0', 'W122-18.5', -8, -7, 'P', ''),
 (11, 'KPHX', 'Phoenix', 'AZ', 'N33-26.1', 'W112-00.7', -7, -7, 'A', 'Arizona keeps standard time all year'),
 (12, 'PHNL', 'Honolulu', 'HI', 'N21-19.1', 'W157-55.4', -10, -10, 'H', 'Agricultural inspection on arrival'),
 (13, 'KMIA', 'Miami', 'FL', 'N25-47.7', 'W080-17.4', -5, -4, 'E', ''),
 (14, 'KOPF', 'Opa-Locka', 'FL', 'N25-54.4', 'W080-16.7', -5, -4, 'E', 'Customs on field');

INSERT INTO tblFBOs (AirportID, Name, PhoneNumber, Freq, "Default") VALUES
 (1, 'Prairie Air Center', '316-555-0101', '122.95', 1),
 (1, 'Jayhawk Aviation', '316-555-0102', '131.4', 0),
 (2, 'Meadowlands Jet Center', '201-555-0111', '130.6', 1),
 (2, 'Hudson Aviation', '201-555-0112', '122.95', 0),
 (3, 'Harbor Aviation', '617-555-0121', '129.8', 1),
 (4, 'Front Range Jet Center', '303-555-0131', '130.85', 1),
 (4, 'Mile High Aviation', '303-555-0132', '122.95', 0),
 (5, 'Coastal Jet Services', '310-555-0141', '130.4', 1),
 (6, 'Valley Jet Center', '818-555-0151', '131.25', 1),
 (6, 'San Fernando Aviation', '818-555-0152', '129.7', 0),
 (6, 'Sepulveda Air Services', '818-555-0153', '122.95', 0),
 (7, 'Lakefront Aviation', '773-555-0161', '130.65', 1),
 (8, 'Love Field Jet Center', '214-555-0171', '129.95', 1),
 (8, 'Lone Star Aviation', '214-555-0172', '131.8', 0),
 (9, 'Peachtree Air Services', '404-555-0181', '130.35', 1),
 (10, 'Puget Sound Aviation', '206-555-0191', '122.95', 1),
 (10, 'Rainier Jet Center', '206-555-0192', '131.05', 0),
 (11, 'Desert Sky Aviation', '602-555-0201', '129.65', 1),
 (11, 'Saguaro Jet Center', '602-555-0202', '122.95', 0),
 (12, 'Aloha Air Services', '808-555-0211', '130.25', 1),
 (13, 'Biscayne Jet Center', '305-555-0221', '129.9', 1),
 (14, 'Everglades Aviation', '305-555-0231', '122.95', 1),
 (14, 'Tamiami Jet Services', '305-555-0232', '130.55', 0);

INSERT INTO tblCrewHotels (AirportID, Name, PhoneNumber, "Default") VALUES
 (1, 'Airport Inn Wichita', '316-555-0103', 1),
 (1, 'Rock Road Suites', '316-555-0104', 0),
 (2, 'Route 46 Suites', '201-555-0113', 1),
 (2, 'Hackensack Inn', '201-555-0114', 0),
 (3, 'Harborside Inn', '617-555-0122', 1),
 (4, 'Gateway Park Inn', '303-555-0133', 1),
 (4, 'Tower Road Suites', '303-555-0134', 0),
 (5, 'Century Boulevard Inn', '310-555-0142', 1),
 (6, 'Sherman Way Suites', '818-555-0154', 1),
 (7, 'River Road Inn', '773-555-0162', 1),
 (7, 'Mannheim Suites', '773-555-0163', 0),
 (8, 'Mockingbird Inn', '214-555-0173', 1),
 (9, 'Virginia Avenue Inn', '404-555-0182', 1),
 (10, 'International Boulevard Inn', '206-555-0193', 1),
 (11, 'Sky Harbor Suites', '602-555-0203', 1),
 (11, 'Camelback Suites', '602-555-0204', 0),
 (12, 'Nimitz Inn', '808-555-0212', 1),
 (13, 'Blue Lagoon Suites', '305-555-0222', 1),
 (14, 'Opa-Locka Crew Inn', '305-555-0233', 1);

INSERT INTO tblPaxHotels (AirportID, Name, PhoneNumber, "Default") VALUES
 (1, 'Old Town Grand Hotel', '316-555-0105', 1),
 (2, 'Manhattan View Hotel', '201-555-0115', 1),
 (2, 'Palisades Grand', '201-555-0116', 0),
 (3, 'Back Bay Grand Hotel', '617-555-0123', 1),
 (3, 'Beacon Hill House', '617-555-0124', 0),
 (4, 'Larimer Square Hotel', '303-555-0135', 1),
 (5, 'Pacific Palms Hotel', '310-555-0143', 1),
 (6, 'Ventura Boulevard Hotel', '818-555-0155', 1),
 (6, 'Encino Hills Lodge', '818-555-0156', 0),
 (7, 'Magnificent Mile Hotel', '773-555-0164', 1),
 (8, 'Turtle Creek Hotel', '214-555-0174', 1),
 (9, 'Buckhead Grand Hotel', '404-555-0183', 1),
 (10, 'Elliott Bay Hotel', '206-555-0194', 1),
 (11, 'Scottsdale Desert Resort', '602-555-0205', 1),
 (12, 'Waikiki Shore Hotel', '808-555-0213', 1),
 (12, 'Diamond Head Resort', '808-555-0214', 0),
 (13, 'South Beach Grand', '305-555-0223', 1),
 (14, 'Bal Harbour Hotel', '305-555-0234', 1);

INSERT INTO tblLimos (AirportID, Name, PhoneNumber, "Default") VALUES
 (1, 'Air Capital Limousine', '316-555-0106', 1),
 (2, 'Garden State Car Service', '201-555-0117', 1),
 (2, 'Bergen Executive Cars', '201-555-0118', 0),
 (3, 'Bay State Limousine', '617-555-0125', 1),
 (4, 'Rocky Mountain Sedans', '303-555-0136', 1),
 (5, 'Westside Executive Cars', '310-555-0144', 1),
 (6, 'Valley Limousine', '818-555-0157', 1),
 (7, 'Windy City Sedans', '773-555-0165', 1),
 (7, 'Lakeshore Limousine', '773-555-0166', 0),
 (8, 'Big D Car Service', '214-555-0175', 1),
 (9, 'Peach State Limousine', '404-555-0184', 1),
 (10, 'Emerald City Sedans', '206-555-0195', 1),
 (11, 'Valley of the Sun Limousine', '602-555-0206', 1),
 (12, 'Island Town Cars', '808-555-0215', 1),
 (13, 'Ocean Drive Limousine', '305-555-0224', 1),
 (14, 'Gold Coast Car Service', '305-555-0235', 1);

INSERT INTO tblCatering (AirportID, Name, PhoneNumber, "Default") VALUES
 (1, 'Flint Hills Flight Kitchen', '316-555-0107', 1),
 (2, 'Jersey Jet Catering', '201-555-0119', 1),
 (2, 'Skyline Gourmet', '201-555-0120', 0),
 (3, 'Harbor Inflight Catering', '617-555-0126', 1),
 (4, 'Summit Sky Catering', '303-555-0137', 1),
 (5, 'Malibu Inflight Kitchen', '310-555-0145', 1),
 (6, 'Valley Flight Kitchen', '818-555-0158', 1),
 (6, 'Studio City Catering', '818-555-0159', 0),
 (7, 'Prairie Gourmet Aloft', '773-555-0167', 1),
 (8, 'Texas Jet Catering', '214-555-0176', 1),
 (9, 'Southern Sky Kitchen', '404-555-0185', 1),
 (10, 'Cascade Inflight Catering', '206-555-0196', 1),
 (11, 'Sonoran Flight Kitchen', '602-555-0207', 1),
 (12, 'Island Inflight Catering', '808-555-0216', 1),
 (13, 'Biscayne Sky Catering', '305-555-0225', 1),
 (14, 'Everglades Flight Kitchen', '305-555-0236', 1);
