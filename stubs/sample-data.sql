-- STAND-IN for the hospital's live database: a few sample records for trying the page.
-- Bill dates are relative to today, so that the default range (7 back days) shows most of them.

INSERT INTO PROCEDUREGROUP VALUES ('XR', 'X-RAY'), ('US', 'ULTRASOUND'), ('CT', 'CT SCAN'), ('MR', 'MRI');
-- U001 works on X-Ray, Ultrasound and CT; U002 on MRI.
INSERT INTO USERPROCEDUREGROUP VALUES ('U001', 'RAD', 'XR'), ('U001', 'RAD', 'US'), ('U001', 'RAD', 'CT'), ('U002', 'RAD', 'MR');

-- Both head offices use the outlet RAD1; HO2 hides the order acceptance column.
INSERT INTO RADIOLOGYPARAMETER VALUES ('HO1', 'RAD1', 7, 'Y'), ('HO2', 'RAD1', 7, 'N');

INSERT INTO PATIENT VALUES
    ('RD000101', 'Ravi Kumar',    'VV', '1958-04-12', 'Male'),
    ('RD000102', 'Meera Nair',    'VI', '1975-09-30', 'Female'),
    ('RD000103', 'John Mathew',   'GN', '1990-01-05', 'Male'),
    ('RD000104', 'Fatima Begum',  'GN', '1983-11-21', 'Female'),
    ('RD000105', 'Suresh Pillai', 'GN', '1969-06-17', 'Male');

INSERT INTO RADPROCEDURE VALUES
    ('XR01', 'CHEST X-RAY PA VIEW', 'XR'),
    ('XR02', 'X-RAY KNEE AP/LAT', 'XR'),
    ('US01', 'ULTRASOUND ABDOMEN', 'US'),
    ('CT01', 'CT BRAIN PLAIN', 'CT'),
    ('MR01', 'MRI LUMBAR SPINE', 'MR');

INSERT INTO FILM VALUES ('F1417', '14x17 Film'), ('F1012', '10x12 Film'), ('F0810', '8x10 Film'), ('CD', 'CD');

INSERT INTO BILLLINE VALUES
    (1001, 1, 'B1001', CURRENT_DATE - 1 + time '09:15', 'RD000101', 'XR01', 'RAD1', 'OP', 'N', 'RO5001'),  -- VVIP, a bill with two lines
    (1001, 2, 'B1001', CURRENT_DATE - 1 + time '09:15', 'RD000101', 'XR02', 'RAD1', 'OP', 'N', 'RO5002'),
    (1002, 1, 'B1002', CURRENT_DATE - 2 + time '11:40', 'RD000102', 'CT01', 'RAD1', 'IP', 'N', 'RO5003'),  -- VIP, a line with two films
    (1003, 1, 'B1003', CURRENT_DATE + time '00:30',     'RD000103', 'XR02', 'RAD1', 'IP', 'Y', 'RO5004'),  -- emergency
    (1004, 1, 'B1004', CURRENT_DATE - 3 + time '15:05', 'RD000104', 'US01', 'RAD1', 'OP', 'N', 'RO5005'),  -- delivered
    (1005, 1, 'B1005', CURRENT_DATE - 20 + time '10:00', 'RD000105', 'XR01', 'RAD1', 'OP', 'N', 'RO5006'), -- outside the default range
    (1006, 1, 'B1006', CURRENT_DATE - 1 + time '16:20', 'RD000105', 'MR01', 'RAD1', 'OP', 'N', 'RO5007');  -- U002's group

INSERT INTO BILLLINEFILM VALUES
    (1001, 1, 'F1417', 1),
    (1001, 2, 'F1417', 2),
    (1002, 1, 'F1417', 1),
    (1002, 1, 'CD', 1),
    (1003, 1, 'F1012', 1),
    (1004, 1, 'F0810', 1),
    (1005, 1, 'F1417', 1),
    (1006, 1, 'F1417', 1);

INSERT INTO RESULTDELIVERY (BMC_SLNO, BMC_CNT, FL_CODE, PT_NO, PD_CODE, DELIVEREDTO, DELIVERYTIME, US_CODE)
    VALUES (1004, 1, 'F0810', 'RD000104', 'US01', 'Husband', CURRENT_DATE - 2 + time '10:30', 'U001');
