-- EngCalc's database: schema and rows as plain SQL, loaded at start into an in-memory SQLite
-- database. Columns are read by position, so their order matters.

CREATE TABLE tbGroup (GID INTEGER, GrpName TEXT, GrpDF TEXT);
INSERT INTO tbGroup VALUES (1, 'Electrical Formulas', '0');
INSERT INTO tbGroup VALUES (2, 'Engineering Constants', '0');
INSERT INTO tbGroup VALUES (3, 'Retired Formulas', '1');

CREATE TABLE tbUnits (UID INTEGER, UName TEXT);
INSERT INTO tbUnits VALUES (1, 'volt');
INSERT INTO tbUnits VALUES (2, 'amp');
INSERT INTO tbUnits VALUES (3, 'watt');
INSERT INTO tbUnits VALUES (4, 'ohm');
INSERT INTO tbUnits VALUES (5, 'hour');
INSERT INTO tbUnits VALUES (6, 'day');
INSERT INTO tbUnits VALUES (7, 'kWh');
INSERT INTO tbUnits VALUES (8, 'dollar');
INSERT INTO tbUnits VALUES (9, 'dollar/kWh');

-- 0 ID, 1 GID, 2 Title, 3 InCount, 4 OutCount, 5-12 input captions, 13-20 the inputs' names in
-- the formulas, 21-28 output captions, 29-36 the outputs' formulas, 37 unit IDs (inputs, then
-- outputs; 9999 for no unit). Rows that open a form of their own leave Units NULL.
CREATE TABLE tbMain (ID INTEGER, GID INTEGER, Title TEXT, InCount INTEGER, OutCount INTEGER, In1 TEXT, In2 TEXT, In3 TEXT, In4 TEXT, In5 TEXT, In6 TEXT, In7 TEXT, In8 TEXT, Var1 TEXT, Var2 TEXT, Var3 TEXT, Var4 TEXT, Var5 TEXT, Var6 TEXT, Var7 TEXT, Var8 TEXT, Out1 TEXT, Out2 TEXT, Out3 TEXT, Out4 TEXT, Out5 TEXT, Out6 TEXT, Out7 TEXT, Out8 TEXT, Formula1 TEXT, Formula2 TEXT, Formula3 TEXT, Formula4 TEXT, Formula5 TEXT, Formula6 TEXT, Formula7 TEXT, Formula8 TEXT, Units TEXT);
INSERT INTO tbMain VALUES (434, 1, 'Voltage Divider', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (435, 1, 'Transformer Values (Single Phase)', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (436, 1, 'Transformer Values (Three Phase)', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (437, 1, 'L.E.D. and Zener diode resistor', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (444, 1, 'Voltage Drop Calculator', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (446, 1, 'Wire Tension Pull Calculator for Straight', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (447, 1, 'Wire Tension Pull Calculator for Curved', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (448, 1, 'Cable Tension Pull Calculator for Straight Pulls', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (449, 1, 'Cable Tension Pull Calculator for Sheave and Sidewall Pressure', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (450, 1, 'Cable Reel Length Estimate', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (451, 1, 'PC Board Etch Trace Width', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (454, 1, 'High Pass Passive Filter', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (456, 1, 'RF Signal Frequency Wavelength', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (457, 1, 'Series and Parallel Resistors', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (793, 1, 'Ohm''s Law', 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO tbMain VALUES (901, 1, 'Power and Resistance', 2, 2, 'Voltage', 'Current', NULL, NULL, NULL, NULL, NULL, NULL, 'V', 'I', NULL, NULL, NULL, NULL, NULL, NULL, 'Power', 'Resistance', NULL, NULL, NULL, NULL, NULL, NULL, 'V * I', 'V / I', NULL, NULL, NULL, NULL, NULL, NULL, '1,2,3,4');
INSERT INTO tbMain VALUES (902, 1, 'Voltage Gain', 2, 1, 'Output voltage', 'Input voltage', NULL, NULL, NULL, NULL, NULL, NULL, 'Vo', 'Vi', NULL, NULL, NULL, NULL, NULL, NULL, 'Gain', NULL, NULL, NULL, NULL, NULL, NULL, NULL, 'Vo / Vi', NULL, NULL, NULL, NULL, NULL, NULL, NULL, '1,1,9999');
INSERT INTO tbMain VALUES (903, 1, 'Energy Cost', 4, 2, 'Power', 'Use per day', 'Days', 'Price of energy per kilowatt hour', NULL, NULL, NULL, NULL, 'P', 'H', 'D', 'C', NULL, NULL, NULL, NULL, 'Energy', 'Cost', NULL, NULL, NULL, NULL, NULL, NULL, 'P * H * D / 1000', 'P * H * D / 1000 * C', NULL, NULL, NULL, NULL, NULL, NULL, '3,5,6,9,7,8');

-- 0 ID, 1 Gid, 2 formtitle, 3 text, 4 table name, 5 text, 6 text, 7 record type 'p' or 'v'.
-- IDs stay apart from tbMain's.
CREATE TABLE tbConstMenu (ID INTEGER, Gid INTEGER, formtitle TEXT, Remark TEXT, TableName TEXT, Source TEXT, Note TEXT, RecType TEXT);
INSERT INTO tbConstMenu VALUES (2001, 2, 'Emissivity of Surfaces', '', 'dbConstEmissivity', '', '', 'p');
INSERT INTO tbConstMenu VALUES (2002, 2, 'Pipe Sizes NPS - DN', '', 'dbConstNPS_DN', '', '', 'p');
INSERT INTO tbConstMenu VALUES (2003, 2, 'Mechanical Properties of Metals', '', 'dbConstMech_Prop_Met_SI', '', '', 'p');
INSERT INTO tbConstMenu VALUES (2004, 2, 'Galvanic Series', '', 'dbConsGalv_Metals', '', '', 'p');
INSERT INTO tbConstMenu VALUES (2005, 2, 'Aluminium Tempers', '', 'dbConstAlum_Temper', '', '', 'p');
INSERT INTO tbConstMenu VALUES (2006, 2, 'Resistivity of Conductors', '', 'dbConstResistivity', '', '', 'p');
INSERT INTO tbConstMenu VALUES (2007, 2, 'Wire Gauges AWG', '', 'dbConstAWG', '', '', 'v');

-- Constant tables: the last row holds the captions, the rows above it the data.
CREATE TABLE dbConstEmissivity (Surface TEXT, Emissivity TEXT);
INSERT INTO dbConstEmissivity VALUES ('Aluminium, polished', '0.05');
INSERT INTO dbConstEmissivity VALUES ('Aluminium, oxidized', '0.25');
INSERT INTO dbConstEmissivity VALUES ('Copper, polished', '0.03');
INSERT INTO dbConstEmissivity VALUES ('Steel, oxidized', '0.79');
INSERT INTO dbConstEmissivity VALUES ('Brick, red', '0.93');
INSERT INTO dbConstEmissivity VALUES ('Surface', 'Emissivity');

CREATE TABLE dbConstNPS_DN (NPS TEXT, DN TEXT, OD TEXT);
INSERT INTO dbConstNPS_DN VALUES ('1/2', '15', '21.3');
INSERT INTO dbConstNPS_DN VALUES ('3/4', '20', '26.7');
INSERT INTO dbConstNPS_DN VALUES ('1', '25', '33.4');
INSERT INTO dbConstNPS_DN VALUES ('2', '50', '60.3');
INSERT INTO dbConstNPS_DN VALUES ('4', '100', '114.3');
INSERT INTO dbConstNPS_DN VALUES ('NPS (in)', 'DN (mm)', 'Outside diameter (mm)');

CREATE TABLE dbConstMech_Prop_Met_SI (Material TEXT, Type TEXT, Value1 TEXT, Value2 TEXT, Value3 TEXT, Value4 TEXT, Value5 TEXT, Value6 TEXT, Value7 TEXT, Value8 TEXT, Value9 TEXT);
INSERT INTO dbConstMech_Prop_Met_SI VALUES ('Aluminium', '1100-O', '90', '35', '35', '23', '69', '26', '0.33', '2710', '23.6');
INSERT INTO dbConstMech_Prop_Met_SI VALUES ('Aluminium', '6061-T6', '310', '276', '12', '95', '69', '26', '0.33', '2700', '23.6');
INSERT INTO dbConstMech_Prop_Met_SI VALUES ('Copper', 'C11000 annealed', '220', '69', '45', '45', '115', '44', '0.31', '8890', '17.0');
INSERT INTO dbConstMech_Prop_Met_SI VALUES ('Steel', '1020 hot rolled', '380', '210', '25', '111', '207', '80', '0.29', '7870', '11.7');
INSERT INTO dbConstMech_Prop_Met_SI VALUES ('Steel', '1040 cold drawn', '590', '490', '12', '170', '207', '80', '0.29', '7850', '11.3');
INSERT INTO dbConstMech_Prop_Met_SI VALUES ('Material', 'Type', 'Tensile strength (MPa)', 'Yield strength (MPa)', 'Elongation (%)', 'Hardness (HB)', 'Modulus of elasticity (GPa)', 'Shear modulus (GPa)', 'Poisson''s ratio', 'Density (kg/m3)', 'Thermal expansion (um/m C)');

CREATE TABLE dbConsGalv_Metals (Metal TEXT, Potential TEXT);
INSERT INTO dbConsGalv_Metals VALUES ('Magnesium', '-1.60');
INSERT INTO dbConsGalv_Metals VALUES ('Zinc', '-1.00');
INSERT INTO dbConsGalv_Metals VALUES ('Aluminium', '-0.90');
INSERT INTO dbConsGalv_Metals VALUES ('Steel', '-0.65');
INSERT INTO dbConsGalv_Metals VALUES ('Copper', '-0.35');
INSERT INTO dbConsGalv_Metals VALUES ('Stainless steel, passive', '-0.10');
INSERT INTO dbConsGalv_Metals VALUES ('Gold', '+0.15');
INSERT INTO dbConsGalv_Metals VALUES ('Metal (anodic to cathodic)', 'Potential in sea water (V)');

CREATE TABLE dbConstAlum_Temper (Temper TEXT, Description TEXT);
INSERT INTO dbConstAlum_Temper VALUES ('F', 'As fabricated');
INSERT INTO dbConstAlum_Temper VALUES ('O', 'Annealed');
INSERT INTO dbConstAlum_Temper VALUES ('H14', 'Strain hardened, half hard');
INSERT INTO dbConstAlum_Temper VALUES ('T4', 'Solution heat treated, naturally aged');
INSERT INTO dbConstAlum_Temper VALUES ('T6', 'Solution heat treated, artificially aged');
INSERT INTO dbConstAlum_Temper VALUES ('Temper', 'Description');

CREATE TABLE dbConstResistivity (Conductor TEXT, Resistivity TEXT, TempCoeff TEXT);
INSERT INTO dbConstResistivity VALUES ('Silver', '1.59E-8', '0.0038');
INSERT INTO dbConstResistivity VALUES ('Copper', '1.68E-8', '0.00404');
INSERT INTO dbConstResistivity VALUES ('Gold', '2.44E-8', '0.0034');
INSERT INTO dbConstResistivity VALUES ('Aluminium', '2.65E-8', '0.0039');
INSERT INTO dbConstResistivity VALUES ('Tungsten', '5.60E-8', '0.0045');
INSERT INTO dbConstResistivity VALUES ('Conductor', 'Resistivity at 20 C (ohm m)', 'Temperature coefficient (1/K)');

CREATE TABLE dbConstAWG (AWG TEXT, Diameter TEXT, Area TEXT, Resistance TEXT);
INSERT INTO dbConstAWG VALUES ('10', '2.588', '5.26', '3.277');
INSERT INTO dbConstAWG VALUES ('12', '2.053', '3.31', '5.211');
INSERT INTO dbConstAWG VALUES ('14', '1.628', '2.08', '8.286');
INSERT INTO dbConstAWG VALUES ('16', '1.291', '1.31', '13.17');
INSERT INTO dbConstAWG VALUES ('18', '1.024', '0.823', '20.95');
INSERT INTO dbConstAWG VALUES ('AWG', 'Diameter (mm)', 'Area (mm2)', 'Copper resistance (ohm/km)');

-- The friction coefficients in the order the tension forms' Calc chains map list positions to:
-- 1.00 down to 0.10 in steps of 0.01, then 0.0001 and 0.5.
CREATE TABLE tbFrictionCoeff (Coefficient TEXT);
INSERT INTO tbFrictionCoeff VALUES ('1.00'), ('0.99'), ('0.98'), ('0.97'), ('0.96'), ('0.95'), ('0.94'), ('0.93'), ('0.92'), ('0.91'), ('0.90'), ('0.89'), ('0.88'), ('0.87'), ('0.86'), ('0.85'), ('0.84'), ('0.83'), ('0.82'), ('0.81'), ('0.80'), ('0.79'), ('0.78'), ('0.77'), ('0.76'), ('0.75'), ('0.74'), ('0.73'), ('0.72'), ('0.71'), ('0.70'), ('0.69'), ('0.68'), ('0.67'), ('0.66'), ('0.65'), ('0.64'), ('0.63'), ('0.62'), ('0.61'), ('0.60'), ('0.59'), ('0.58'), ('0.57'), ('0.56'), ('0.55'), ('0.54'), ('0.53'), ('0.52'), ('0.51'), ('0.50'), ('0.49'), ('0.48'), ('0.47'), ('0.46'), ('0.45'), ('0.44'), ('0.43'), ('0.42'), ('0.41'), ('0.40'), ('0.39'), ('0.38'), ('0.37'), ('0.36'), ('0.35'), ('0.34'), ('0.33'), ('0.32'), ('0.31'), ('0.30'), ('0.29'), ('0.28'), ('0.27'), ('0.26'), ('0.25'), ('0.24'), ('0.23'), ('0.22'), ('0.21'), ('0.20'), ('0.19'), ('0.18'), ('0.17'), ('0.16'), ('0.15'), ('0.14'), ('0.13'), ('0.12'), ('0.11'), ('0.10'), ('0.0001'), ('0.5');
