-- The CPT project tables. Units: m, degrees, MPa.
CREATE TABLE POINT (BelleliaRecID INTEGER PRIMARY KEY, PointID TEXT, East DOUBLE, North DOUBLE, Elevation DOUBLE, HoleDepth DOUBLE);
-- Depth is the penetration length; Elevation, Qt, Rf, Description and Consistency are calculated.
CREATE TABLE CPT_DATA (BelleliaRecID INTEGER PRIMARY KEY, PointID TEXT, Depth DOUBLE, Qc DOUBLE, Fs DOUBLE, U2 DOUBLE, Inclination DOUBLE, Corrected_Depth DOUBLE, Elevation DOUBLE, Qt DOUBLE, Rf DOUBLE, Description TEXT, Consistency TEXT);
CREATE TABLE CPT_GLOBAL_PARAMETERS (BelleliaRecID INTEGER PRIMARY KEY, Suppress_Automatic_Calculation INTEGER, Area_Ratio DOUBLE, Filter_Interval DOUBLE);
INSERT INTO CPT_GLOBAL_PARAMETERS (Suppress_Automatic_Calculation, Area_Ratio, Filter_Interval) VALUES (0, 0.8, 0);
CREATE TABLE CPT_DESC_CONSISTENCY (BelleliaRecID INTEGER PRIMARY KEY, Description TEXT, Consistency TEXT, Rf_Min DOUBLE, Rf_Max DOUBLE, Qc_Min DOUBLE, Qc_Max DOUBLE);
CREATE TABLE SUM_GEOLOGY (BelleliaRecID INTEGER PRIMARY KEY, PointID TEXT, Depth DOUBLE, Bottom DOUBLE, Description TEXT, Legend TEXT);
CREATE TABLE SOLC (BelleliaRecID INTEGER PRIMARY KEY, PointID TEXT, Depth DOUBLE, Bottom DOUBLE, Description TEXT, Legend TEXT);
