-- Compressor catalogue: frames, cylinders, valves, crosshead assemblies and drivers, read by the program through
-- System.Data.OleDb (the stand-in in stubs/OleDb loads this file into an in-memory SQLite database).
-- Every value here is invented for development and testing; it describes no real product.
-- Plain SQL text: one CREATE TABLE per table, then its rows. Yes/No columns (BIT) hold 1/0; REAL columns are
-- read as Single and INT columns as Integer, as the Access file's Single and Long columns were.
-- Units as the program reads them: lengths in inches, pressures in psig, speeds in rpm, power in HP, forces in
-- lbf, weights in lbs, clearances in percent of swept volume, areas in square inches.


-- Frames. MaxLoad and FrameFriction in HP; RLCompression/RLTension/RLCombined rod-load limits in lbf; LenConRod in;
-- XheadWeight, ConRodWeight1/2 and DP_3_AddedWeight_lb (added by a type 3 distance piece; 0 = none) in lbs;
-- [Est Cooler Load] in MMBtu/h. Frames 4 and 5 are the slow (1200 rpm) frames; frame 7 is a legacy frame.
CREATE TABLE Frames (
    FrameID INT PRIMARY KEY,
    FrameName TEXT NOT NULL,
    Legacy BIT NOT NULL,
    NumThrows INT NOT NULL,
    Stroke REAL NOT NULL,
    RodDiam REAL NOT NULL,
    MinSpeed REAL NOT NULL,
    MaxSpeed REAL NOT NULL,
    MaxLoad REAL NOT NULL,
    LenConRod REAL NOT NULL,
    FrameFriction REAL NOT NULL,
    RLCompression REAL NOT NULL,
    RLTension REAL NOT NULL,
    RLCombined REAL NOT NULL,
    XheadWeight REAL NOT NULL,
    ConRodWeight1 REAL NOT NULL,
    ConRodWeight2 REAL NOT NULL,
    DP_3_AddedWeight_lb REAL NOT NULL,
    [Est Cooler Load] REAL NOT NULL
);
INSERT INTO Frames (FrameID, FrameName, Legacy, NumThrows, Stroke, RodDiam, MinSpeed, MaxSpeed, MaxLoad, LenConRod, FrameFriction, RLCompression, RLTension, RLCombined, XheadWeight, ConRodWeight1, ConRodWeight2, DP_3_AddedWeight_lb, [Est Cooler Load]) VALUES (1, 'TBX-22', 0, 2, 3.5, 1.5, 900.0, 1800.0, 250.0, 10.5, 6.0, 20000.0, 18000.0, 34000.0, 42.5, 9.5, 18.5, 14.0, 0.25);
INSERT INTO Frames (FrameID, FrameName, Legacy, NumThrows, Stroke, RodDiam, MinSpeed, MaxSpeed, MaxLoad, LenConRod, FrameFriction, RLCompression, RLTension, RLCombined, XheadWeight, ConRodWeight1, ConRodWeight2, DP_3_AddedWeight_lb, [Est Cooler Load]) VALUES (2, 'TBX-24', 0, 4, 3.5, 1.5, 900.0, 1800.0, 500.0, 10.5, 11.0, 20000.0, 18000.0, 34000.0, 42.5, 9.5, 18.5, 14.0, 0.5);
INSERT INTO Frames (FrameID, FrameName, Legacy, NumThrows, Stroke, RodDiam, MinSpeed, MaxSpeed, MaxLoad, LenConRod, FrameFriction, RLCompression, RLTension, RLCombined, XheadWeight, ConRodWeight1, ConRodWeight2, DP_3_AddedWeight_lb, [Est Cooler Load]) VALUES (3, 'TBX-32', 0, 2, 4.5, 1.75, 750.0, 1800.0, 450.0, 13.5, 9.0, 30000.0, 27000.0, 50000.0, 68.0, 15.5, 29.0, 22.0, 0.5);
INSERT INTO Frames (FrameID, FrameName, Legacy, NumThrows, Stroke, RodDiam, MinSpeed, MaxSpeed, MaxLoad, LenConRod, FrameFriction, RLCompression, RLTension, RLCombined, XheadWeight, ConRodWeight1, ConRodWeight2, DP_3_AddedWeight_lb, [Est Cooler Load]) VALUES (4, 'TBX-54', 0, 4, 5.5, 2.25, 600.0, 1200.0, 1600.0, 16.5, 26.0, 52000.0, 46000.0, 90000.0, 155.0, 34.0, 62.0, 40.0, 1.5);
INSERT INTO Frames (FrameID, FrameName, Legacy, NumThrows, Stroke, RodDiam, MinSpeed, MaxSpeed, MaxLoad, LenConRod, FrameFriction, RLCompression, RLTension, RLCombined, XheadWeight, ConRodWeight1, ConRodWeight2, DP_3_AddedWeight_lb, [Est Cooler Load]) VALUES (5, 'TBX-56', 0, 6, 5.5, 2.25, 600.0, 1200.0, 2400.0, 16.5, 38.0, 52000.0, 46000.0, 90000.0, 155.0, 34.0, 62.0, 40.0, 2.25);
INSERT INTO Frames (FrameID, FrameName, Legacy, NumThrows, Stroke, RodDiam, MinSpeed, MaxSpeed, MaxLoad, LenConRod, FrameFriction, RLCompression, RLTension, RLCombined, XheadWeight, ConRodWeight1, ConRodWeight2, DP_3_AddedWeight_lb, [Est Cooler Load]) VALUES (6, 'TBX-36', 0, 6, 4.5, 1.75, 750.0, 1500.0, 1350.0, 13.5, 24.0, 30000.0, 27000.0, 50000.0, 68.0, 15.5, 29.0, 22.0, 1.25);
INSERT INTO Frames (FrameID, FrameName, Legacy, NumThrows, Stroke, RodDiam, MinSpeed, MaxSpeed, MaxLoad, LenConRod, FrameFriction, RLCompression, RLTension, RLCombined, XheadWeight, ConRodWeight1, ConRodWeight2, DP_3_AddedWeight_lb, [Est Cooler Load]) VALUES (7, 'TBX-12', 1, 2, 3.0, 1.25, 900.0, 1800.0, 150.0, 9.0, 5.0, 12000.0, 11000.0, 21000.0, 30.0, 7.0, 13.0, 0.0, 0.125);

-- Valves. Type: Ps suction, Pd discharge (CPs/CPd: crank-end-only versions; the program lists Pd and CPd as
-- discharge valves, everything else as suction). ValveNoseDiameter in in; [Valve Equiv Area] and [Valve Lift]
-- (lift area per corner, which the program spreads over the valves per corner) in sq in.
CREATE TABLE Valves (
    Valve_ID INT PRIMARY KEY,
    [Valve Model] TEXT NOT NULL,
    [Valve Type] TEXT NOT NULL,
    ValveNoseDiameter REAL NOT NULL,
    Type TEXT NOT NULL,
    [Valve Equiv Area] REAL NOT NULL,
    [Valve Lift] REAL NOT NULL
);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (101, 'PL-350', 'Plate', 3.5, 'Ps', 2.0, 1.125);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (102, 'PL-350', 'Plate', 3.5, 'Pd', 2.0, 1.125);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (103, 'PP-350', 'Poppet', 3.5, 'Ps', 2.25, 1.25);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (104, 'PP-350', 'Poppet', 3.5, 'Pd', 2.25, 1.25);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (105, 'PL-275', 'Plate', 2.75, 'Ps', 1.25, 0.875);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (106, 'PL-275', 'Plate', 2.75, 'Pd', 1.25, 0.875);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (107, 'PP-275', 'Poppet', 2.75, 'Ps', 1.5, 1.0);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (108, 'PP-275', 'Poppet', 2.75, 'Pd', 1.5, 1.0);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (111, 'PL-425', 'Plate', 4.25, 'Ps', 3.0, 1.375);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (112, 'PL-425', 'Plate', 4.25, 'Pd', 3.0, 1.375);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (113, 'PP-425', 'Poppet', 4.25, 'Ps', 3.25, 1.5);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (114, 'PP-425', 'Poppet', 4.25, 'Pd', 3.25, 1.5);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (115, 'PL-325', 'Plate', 3.25, 'Ps', 1.75, 1.0625);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (116, 'PL-325', 'Plate', 3.25, 'Pd', 1.75, 1.0625);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (117, 'PP-325', 'Poppet', 3.25, 'Ps', 2.0, 1.1875);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (118, 'PP-325', 'Poppet', 3.25, 'Pd', 2.0, 1.1875);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (119, 'PL-425C', 'Plate', 4.25, 'CPs', 2.875, 1.3125);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (120, 'PL-425C', 'Plate', 4.25, 'CPd', 2.875, 1.3125);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (121, 'PL-550', 'Plate', 5.5, 'Ps', 4.75, 1.875);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (122, 'PL-550', 'Plate', 5.5, 'Pd', 4.75, 1.875);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (123, 'PP-550', 'Poppet', 5.5, 'Ps', 5.0, 2.0);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (124, 'PP-550', 'Poppet', 5.5, 'Pd', 5.0, 2.0);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (125, 'PL-450', 'Plate', 4.5, 'Ps', 3.25, 1.5);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (126, 'PL-450', 'Plate', 4.5, 'Pd', 3.25, 1.5);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (127, 'PP-450', 'Poppet', 4.5, 'Ps', 3.5, 1.625);
INSERT INTO Valves (Valve_ID, [Valve Model], [Valve Type], ValveNoseDiameter, Type, [Valve Equiv Area], [Valve Lift]) VALUES (128, 'PP-450', 'Poppet', 4.5, 'Pd', 3.5, 1.625);

-- Cylinders. Design: DA double acting; SACE/SAHE single-acting crank-end/head-end halves of a steeple (tandem)
-- pair. Use = 0 hides a cylinder (28). [VVCP Stroke] 0 = no head-end VVCP; CEVVCPMaxAddClrPrct > 0 = crank-end
-- VVCP in turns instead of valve spacers. [Tail Rod Diameter (in)] 0 = no tail rod. Steeple halves carry their
-- piston weight in Steeple_Cylinders.PR_Assy_Weight_lbs.
CREATE TABLE Cylinders (
    Cylinder_ID INT PRIMARY KEY,
    Design TEXT NOT NULL,
    Use BIT NOT NULL,
    Legacy BIT NOT NULL,
    Material TEXT NOT NULL,
    Service TEXT NOT NULL,
    [Bore Inch] REAL NOT NULL,
    [Flange Size Inch] REAL NOT NULL,
    [MAWP PSIG] REAL NOT NULL,
    [RDP PSIG] REAL NOT NULL,
    [CE Clear Min Prct] REAL NOT NULL,
    [HE Clear Min Prct] REAL NOT NULL,
    [Valves Per Corner] INT NOT NULL,
    DP_3_Availability BIT NOT NULL,
    [Tail Rod Diameter (in)] REAL NOT NULL,
    [HE Head Spacers Max Qty] INT NOT NULL,
    [HE Head Spacer Clear Each Prct] REAL NOT NULL,
    [VVCP Stroke] REAL NOT NULL,
    [VVCP Clear Added Max Prct] REAL NOT NULL,
    [VVCP Travel Max Turns] INT NOT NULL,
    [CE Valve Spacers Max Qty] INT NOT NULL,
    [CE Valve Spacer Clear Each Prct] REAL NOT NULL,
    CEVVCPMaxAddClrPrct REAL NOT NULL,
    [Piston+Rod Assembly Weight (lbs)] REAL NOT NULL,
    DefaultPsValveID INT NOT NULL,
    DefaultPdValveID INT NOT NULL
);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (21, 'DA', 1, 0, 'Cast Iron', 'Standard', 13.0, 4.0, 450.0, 400.0, 16.5, 14.0, 2, 1, 0.0, 3, 2.5, 2.0, 45.0, 14, 2, 1.5, 0.0, 96.0, 101, 102);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (22, 'DA', 1, 0, 'Cast Iron', 'Standard', 11.5, 4.0, 550.0, 500.0, 16.5, 14.0, 2, 1, 0.0, 3, 2.5, 2.0, 40.0, 14, 2, 1.5, 0.0, 84.0, 101, 102);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (23, 'DA', 1, 0, 'Cast Iron', 'Standard', 10.0, 3.0, 700.0, 640.0, 16.5, 14.0, 2, 1, 0.0, 3, 2.5, 1.5, 35.0, 10, 2, 1.5, 0.0, 71.5, 101, 102);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (24, 'DA', 1, 0, 'Ductile Iron', 'Standard', 8.5, 3.0, 900.0, 820.0, 18.0, 15.5, 1, 1, 0.0, 2, 3.0, 0.0, 0.0, 0, 2, 2.0, 0.0, 58.0, 105, 106);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (25, 'DA', 1, 0, 'Ductile Iron', 'NACE', 7.0, 2.5, 1200.0, 1100.0, 19.5, 17.0, 1, 0, 0.0, 2, 3.0, 0.0, 0.0, 0, 1, 2.5, 0.0, 47.5, 105, 106);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (26, 'DA', 1, 0, 'Cast Iron', 'Standard', 14.5, 5.0, 350.0, 320.0, 15.5, 13.0, 2, 1, 0.0, 3, 2.0, 2.5, 50.0, 17, 2, 1.25, 0.0, 112.0, 103, 104);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (27, 'DA', 1, 0, 'Forged Steel', 'NACE', 5.5, 2.0, 1800.0, 1650.0, 21.0, 18.5, 1, 0, 1.5, 1, 3.5, 0.0, 0.0, 0, 1, 3.0, 0.0, 39.0, 107, 108);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (28, 'DA', 0, 0, 'Cast Iron', 'Standard', 9.0, 3.0, 800.0, 720.0, 17.0, 15.0, 1, 0, 0.0, 2, 2.5, 0.0, 0.0, 0, 2, 1.5, 0.0, 63.0, 105, 106);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (29, 'DA', 1, 1, 'Ductile Iron', 'Standard', 6.25, 2.5, 1400.0, 1280.0, 20.0, 17.5, 1, 0, 0.0, 1, 3.0, 0.0, 0.0, 0, 1, 2.5, 0.0, 43.0, 105, 106);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (31, 'SACE', 1, 0, 'Ductile Iron', 'Standard', 9.0, 3.0, 650.0, 600.0, 17.5, 0.0, 1, 1, 0.0, 0, 0.0, 0.0, 0.0, 0, 2, 1.5, 0.0, 0.0, 101, 102);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (32, 'SACE', 1, 0, 'Ductile Iron', 'Standard', 7.5, 2.5, 900.0, 820.0, 18.5, 0.0, 1, 0, 0.0, 0, 0.0, 0.0, 0.0, 0, 2, 2.0, 0.0, 0.0, 105, 106);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (33, 'SAHE', 1, 0, 'Forged Steel', 'Standard', 6.0, 2.5, 1250.0, 1150.0, 0.0, 16.0, 1, 0, 0.0, 2, 3.0, 1.5, 30.0, 10, 0, 0.0, 0.0, 0.0, 105, 106);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (34, 'SAHE', 1, 0, 'Forged Steel', 'Standard', 5.0, 2.0, 1600.0, 1450.0, 0.0, 17.5, 1, 0, 0.0, 2, 3.5, 0.0, 0.0, 0, 0, 0.0, 0.0, 0.0, 107, 108);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (35, 'SAHE', 1, 0, 'Forged Steel', 'NACE', 4.25, 2.0, 2000.0, 1800.0, 0.0, 19.0, 1, 0, 0.0, 1, 4.0, 0.0, 0.0, 0, 0, 0.0, 0.0, 0.0, 107, 108);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (41, 'DA', 1, 0, 'Cast Iron', 'Standard', 17.0, 6.0, 300.0, 275.0, 15.0, 12.5, 2, 1, 0.0, 3, 2.0, 3.0, 55.0, 21, 2, 1.25, 0.0, 168.0, 111, 112);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (42, 'DA', 1, 0, 'Cast Iron', 'Standard', 15.0, 5.0, 400.0, 365.0, 15.5, 13.0, 2, 1, 0.0, 3, 2.0, 3.0, 50.0, 21, 2, 1.25, 0.0, 151.0, 111, 112);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (43, 'DA', 1, 0, 'Cast Iron', 'Standard', 13.25, 5.0, 525.0, 480.0, 16.0, 13.5, 2, 1, 0.0, 3, 2.5, 2.5, 45.0, 17, 2, 1.5, 0.0, 134.5, 111, 112);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (44, 'DA', 1, 0, 'Ductile Iron', 'Standard', 11.5, 4.0, 700.0, 640.0, 16.5, 14.0, 2, 1, 0.0, 3, 2.5, 2.0, 40.0, 14, 2, 1.5, 0.0, 117.0, 113, 114);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (45, 'DA', 1, 0, 'Ductile Iron', 'Standard', 9.75, 3.0, 950.0, 870.0, 17.5, 15.0, 2, 1, 0.0, 2, 3.0, 0.0, 0.0, 0, 2, 1.75, 0.0, 99.5, 115, 116);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (46, 'DA', 1, 0, 'Cast Iron', 'Standard', 16.0, 6.0, 350.0, 320.0, 15.0, 12.5, 2, 1, 0.0, 3, 2.0, 3.0, 55.0, 21, 2, 1.25, 0.0, 160.0, 111, 112);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (47, 'DA', 1, 0, 'Ductile Iron', 'Standard', 8.0, 3.0, 1300.0, 1190.0, 18.5, 16.0, 1, 0, 0.0, 2, 3.0, 0.0, 0.0, 0, 1, 2.5, 0.0, 82.0, 115, 116);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (48, 'DA', 1, 0, 'Forged Steel', 'NACE', 7.0, 2.5, 1600.0, 1460.0, 19.5, 17.0, 1, 0, 1.75, 1, 3.5, 0.0, 0.0, 0, 1, 3.0, 0.0, 74.5, 117, 118);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (49, 'DA', 1, 1, 'Cast Iron', 'Standard', 12.0, 4.0, 600.0, 550.0, 16.5, 14.0, 2, 0, 0.0, 2, 2.5, 0.0, 0.0, 0, 2, 1.5, 0.0, 125.0, 113, 114);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (51, 'SACE', 1, 0, 'Ductile Iron', 'Standard', 11.0, 4.0, 800.0, 730.0, 16.0, 0.0, 2, 1, 0.0, 0, 0.0, 0.0, 0.0, 0, 0, 0.0, 11.5, 0.0, 119, 120);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (52, 'SACE', 1, 0, 'Ductile Iron', 'Standard', 9.5, 3.0, 1050.0, 960.0, 17.0, 0.0, 1, 1, 0.0, 0, 0.0, 0.0, 0.0, 0, 2, 1.75, 0.0, 0.0, 115, 116);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (53, 'SAHE', 1, 0, 'Forged Steel', 'Standard', 7.5, 3.0, 1400.0, 1280.0, 0.0, 15.5, 1, 0, 0.0, 2, 3.0, 2.0, 35.0, 14, 0, 0.0, 0.0, 0.0, 115, 116);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (54, 'SAHE', 1, 0, 'Forged Steel', 'Standard', 6.25, 2.5, 1800.0, 1650.0, 0.0, 17.0, 1, 0, 0.0, 2, 3.5, 0.0, 0.0, 0, 0, 0.0, 0.0, 0.0, 117, 118);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (55, 'SAHE', 1, 0, 'Forged Steel', 'NACE', 5.25, 2.0, 2400.0, 2200.0, 0.0, 18.5, 1, 0, 0.0, 1, 4.0, 0.0, 0.0, 0, 0, 0.0, 0.0, 0.0, 117, 118);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (61, 'DA', 1, 0, 'Cast Iron', 'Standard', 21.0, 8.0, 250.0, 230.0, 14.5, 12.0, 3, 1, 0.0, 3, 2.0, 3.5, 60.0, 24, 2, 1.0, 0.0, 312.0, 121, 122);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (62, 'DA', 1, 0, 'Cast Iron', 'Standard', 18.5, 6.0, 330.0, 300.0, 15.0, 12.5, 3, 1, 0.0, 3, 2.0, 3.5, 55.0, 24, 2, 1.0, 0.0, 281.0, 121, 122);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (63, 'DA', 1, 0, 'Cast Iron', 'Standard', 16.0, 6.0, 450.0, 410.0, 15.5, 13.0, 2, 1, 0.0, 3, 2.0, 3.0, 50.0, 21, 2, 1.25, 0.0, 246.0, 121, 122);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (64, 'DA', 1, 0, 'Ductile Iron', 'Standard', 13.75, 5.0, 620.0, 570.0, 16.0, 13.5, 2, 1, 0.0, 3, 2.5, 2.5, 45.0, 17, 2, 1.5, 0.0, 214.0, 123, 124);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (65, 'DA', 1, 0, 'Ductile Iron', 'Standard', 11.75, 4.0, 850.0, 780.0, 16.5, 14.0, 2, 1, 0.0, 2, 2.5, 2.0, 40.0, 14, 2, 1.5, 0.0, 188.5, 125, 126);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (66, 'DA', 1, 0, 'Ductile Iron', 'Standard', 10.0, 4.0, 1150.0, 1050.0, 17.5, 15.0, 2, 0, 0.0, 2, 3.0, 0.0, 0.0, 0, 2, 2.0, 0.0, 162.0, 125, 126);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (67, 'DA', 1, 0, 'Forged Steel', 'NACE', 8.5, 3.0, 1500.0, 1375.0, 18.5, 16.0, 1, 0, 2.25, 1, 3.5, 0.0, 0.0, 0, 1, 2.5, 0.0, 141.5, 127, 128);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (71, 'SACE', 1, 0, 'Ductile Iron', 'Standard', 12.5, 4.0, 900.0, 820.0, 16.0, 0.0, 2, 1, 0.0, 0, 0.0, 0.0, 0.0, 0, 2, 1.5, 0.0, 0.0, 125, 126);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (72, 'SACE', 1, 0, 'Ductile Iron', 'Standard', 10.5, 4.0, 1200.0, 1100.0, 17.0, 0.0, 2, 0, 0.0, 0, 0.0, 0.0, 0.0, 0, 0, 0.0, 10.5, 0.0, 125, 126);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (73, 'SAHE', 1, 0, 'Forged Steel', 'Standard', 8.0, 3.0, 1600.0, 1460.0, 0.0, 15.5, 1, 0, 0.0, 2, 3.0, 2.0, 35.0, 14, 0, 0.0, 0.0, 0.0, 127, 128);
INSERT INTO Cylinders (Cylinder_ID, Design, Use, Legacy, Material, Service, [Bore Inch], [Flange Size Inch], [MAWP PSIG], [RDP PSIG], [CE Clear Min Prct], [HE Clear Min Prct], [Valves Per Corner], DP_3_Availability, [Tail Rod Diameter (in)], [HE Head Spacers Max Qty], [HE Head Spacer Clear Each Prct], [VVCP Stroke], [VVCP Clear Added Max Prct], [VVCP Travel Max Turns], [CE Valve Spacers Max Qty], [CE Valve Spacer Clear Each Prct], CEVVCPMaxAddClrPrct, [Piston+Rod Assembly Weight (lbs)], DefaultPsValveID, DefaultPdValveID) VALUES (74, 'SAHE', 1, 0, 'Forged Steel', 'NACE', 6.5, 2.5, 2200.0, 2000.0, 0.0, 17.5, 1, 0, 0.0, 1, 3.5, 0.0, 0.0, 0, 0, 0.0, 0.0, 0.0, 127, 128);

-- Cylinder_to_Valve: the valves each cylinder can take (suction and discharge).
CREATE TABLE Cylinder_to_Valve (
    Cylinder_ID INT NOT NULL,
    Valve_ID INT NOT NULL
);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (21, 101);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (21, 102);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (21, 103);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (21, 104);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (22, 101);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (22, 102);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (22, 103);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (22, 104);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (23, 101);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (23, 102);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (23, 103);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (23, 104);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (24, 105);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (24, 106);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (24, 107);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (24, 108);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (25, 105);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (25, 106);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (25, 107);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (25, 108);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (26, 101);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (26, 102);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (26, 103);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (26, 104);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (27, 105);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (27, 106);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (27, 107);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (27, 108);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (28, 105);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (28, 106);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (28, 107);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (28, 108);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (29, 105);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (29, 106);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (29, 107);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (29, 108);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (31, 101);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (31, 102);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (31, 103);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (31, 104);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (32, 105);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (32, 106);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (32, 107);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (32, 108);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (33, 105);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (33, 106);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (33, 107);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (33, 108);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (34, 105);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (34, 106);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (34, 107);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (34, 108);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (35, 105);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (35, 106);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (35, 107);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (35, 108);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (41, 111);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (41, 112);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (41, 113);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (41, 114);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (42, 111);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (42, 112);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (42, 113);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (42, 114);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (43, 111);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (43, 112);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (43, 113);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (43, 114);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (44, 111);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (44, 112);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (44, 113);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (44, 114);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (45, 115);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (45, 116);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (45, 117);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (45, 118);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (46, 111);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (46, 112);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (46, 113);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (46, 114);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (47, 115);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (47, 116);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (47, 117);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (47, 118);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (48, 115);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (48, 116);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (48, 117);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (48, 118);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (49, 111);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (49, 112);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (49, 113);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (49, 114);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (51, 119);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (51, 120);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (51, 111);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (51, 112);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (52, 115);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (52, 116);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (52, 117);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (52, 118);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (53, 115);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (53, 116);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (53, 117);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (53, 118);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (54, 115);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (54, 116);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (54, 117);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (54, 118);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (55, 115);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (55, 116);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (55, 117);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (55, 118);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (61, 121);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (61, 122);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (61, 123);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (61, 124);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (62, 121);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (62, 122);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (62, 123);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (62, 124);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (63, 121);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (63, 122);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (63, 123);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (63, 124);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (64, 121);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (64, 122);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (64, 123);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (64, 124);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (65, 125);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (65, 126);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (65, 127);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (65, 128);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (66, 125);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (66, 126);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (66, 127);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (66, 128);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (67, 125);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (67, 126);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (67, 127);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (67, 128);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (71, 125);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (71, 126);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (71, 127);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (71, 128);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (72, 125);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (72, 126);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (72, 127);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (72, 128);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (73, 125);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (73, 126);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (73, 127);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (73, 128);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (74, 125);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (74, 126);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (74, 127);
INSERT INTO Cylinder_to_Valve (Cylinder_ID, Valve_ID) VALUES (74, 128);

-- Frame_to_Cylinder: the double-acting cylinders each frame takes.
CREATE TABLE Frame_to_Cylinder (
    Frame_ID INT NOT NULL,
    Cylinder_ID INT NOT NULL
);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (1, 21);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (1, 22);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (1, 23);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (1, 24);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (1, 25);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (1, 26);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (1, 27);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (1, 28);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (1, 29);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (2, 21);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (2, 22);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (2, 23);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (2, 24);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (2, 25);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (2, 26);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (2, 27);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (2, 28);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (2, 29);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (3, 41);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (3, 42);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (3, 43);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (3, 44);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (3, 45);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (3, 46);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (3, 47);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (3, 48);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (3, 49);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (6, 41);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (6, 42);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (6, 43);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (6, 44);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (6, 45);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (6, 46);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (6, 47);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (6, 48);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (6, 49);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (4, 61);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (4, 62);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (4, 63);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (4, 64);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (4, 65);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (4, 66);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (4, 67);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (5, 61);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (5, 62);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (5, 63);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (5, 64);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (5, 65);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (5, 66);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (5, 67);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (7, 24);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (7, 25);
INSERT INTO Frame_to_Cylinder (Frame_ID, Cylinder_ID) VALUES (7, 29);

-- Steeple_Cylinders: steeple pairs; InBoard = crank-end cylinder, OutBoard = head-end cylinder; weight in lbs.
CREATE TABLE Steeple_Cylinders (
    Steeple_ID INT PRIMARY KEY,
    Cylinder_Ref_InBoard INT NOT NULL,
    [Cylinder_Ref OutBoard] INT NOT NULL,
    PR_Assy_Weight_lbs REAL NOT NULL
);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (8, 31, 33, 118.0);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (9, 31, 34, 112.0);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (10, 32, 34, 98.0);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (11, 32, 35, 92.5);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (14, 51, 53, 176.0);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (15, 51, 54, 168.5);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (26, 52, 54, 152.0);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (27, 52, 55, 146.0);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (30, 71, 73, 265.0);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (31, 71, 74, 251.5);
INSERT INTO Steeple_Cylinders (Steeple_ID, Cylinder_Ref_InBoard, [Cylinder_Ref OutBoard], PR_Assy_Weight_lbs) VALUES (32, 72, 74, 228.0);

-- Frame_to_Steeple: the steeple pairs each frame takes.
CREATE TABLE Frame_to_Steeple (
    Frame_ID INT NOT NULL,
    Steeple_ID INT NOT NULL
);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (1, 8);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (1, 9);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (1, 10);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (1, 11);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (2, 8);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (2, 9);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (2, 10);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (2, 11);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (3, 14);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (3, 15);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (3, 26);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (3, 27);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (6, 14);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (6, 15);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (6, 26);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (6, 27);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (4, 30);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (4, 31);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (4, 32);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (5, 30);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (5, 31);
INSERT INTO Frame_to_Steeple (Frame_ID, Steeple_ID) VALUES (5, 32);

-- XHeadWeights: crosshead assemblies; Total_Weight in lbs.
CREATE TABLE XHeadWeights (
    XHeadWeight_ID INT PRIMARY KEY,
    XHeadName TEXT NOT NULL,
    Total_Weight REAL NOT NULL
);
INSERT INTO XHeadWeights (XHeadWeight_ID, XHeadName, Total_Weight) VALUES (1, 'XH-A Standard', 42.5);
INSERT INTO XHeadWeights (XHeadWeight_ID, XHeadName, Total_Weight) VALUES (2, 'XH-A Light', 36.0);
INSERT INTO XHeadWeights (XHeadWeight_ID, XHeadName, Total_Weight) VALUES (3, 'XH-B Standard', 68.0);
INSERT INTO XHeadWeights (XHeadWeight_ID, XHeadName, Total_Weight) VALUES (4, 'XH-B Heavy', 81.5);
INSERT INTO XHeadWeights (XHeadWeight_ID, XHeadName, Total_Weight) VALUES (5, 'XH-C Standard', 155.0);
INSERT INTO XHeadWeights (XHeadWeight_ID, XHeadName, Total_Weight) VALUES (6, 'XH-C Balance', 172.5);

-- Drivers: engines and motors; RateRPM rated speed, RatedHP rated power. Use = 0 hides a driver (9).
CREATE TABLE Drivers (
    Driver_ID INT PRIMARY KEY,
    OEM TEXT NOT NULL,
    Model TEXT NOT NULL,
    RateRPM INT NOT NULL,
    RatedHP REAL NOT NULL,
    Use BIT NOT NULL
);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (1, 'TorreBex', 'VR330CF', 1800, 72.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (2, 'TorreBex', 'VR380NA', 1800, 80.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (3, 'TorreBex', 'A-90NA', 1800, 109.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (4, 'TorreBex', 'A-90TA', 1800, 150.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (5, 'TorreBex', 'A-120TA', 1500, 240.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (6, 'TorreBex', 'L-240TA', 1200, 420.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (7, 'TorreBex', 'L-360TA', 1200, 640.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (8, 'TorreBex', 'L-480TA', 1000, 900.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (9, 'TorreBex', 'VR300NA', 1800, 60.0, 0);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (10, 'Caterpillar', 'H-306NA', 1800, 145.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (11, 'Caterpillar', 'H-306TA', 1800, 215.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (12, 'Caterpillar', 'H-408TA', 1500, 330.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (13, 'Caterpillar', 'H-512TA', 1400, 515.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (14, 'Caterpillar', 'H-616LE', 1200, 1085.0, 1);
INSERT INTO Drivers (Driver_ID, OEM, Model, RateRPM, RatedHP, Use) VALUES (15, 'Caterpillar', 'H-620LE', 900, 1350.0, 1);
