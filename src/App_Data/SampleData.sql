-- Sample data: H01 is the sample hospital to sign in with.
INSERT INTO HOSPITAL VALUES ('H01', 'City General Hospital', 2), ('H02', 'Lake View Hospital', 3);

INSERT INTO ROOMCATEGORY VALUES ('RC1', 'ICU'), ('RC2', 'General'), ('RC3', 'Private');

INSERT INTO ASSESSMENTREASON VALUES ('AR1', 'Fever'), ('AR2', 'Fracture'), ('AR3', 'Infection'), ('AR4', 'Checkup');

-- Fifteen assessments of H01 in the last year, 20 days apart, for two patients.
INSERT INTO PASSESSMENT
SELECT n, 'AS' || lpad(n::text, 4, '0'), 'H01', 'PT000' || (n % 2 + 1), 'IP' || n,
       CASE n % 2 WHEN 0 THEN 'Ravi Kumar' ELSE 'Anna Mathew' END, CURRENT_DATE - n * 20, 'Dr. Joseph',
       'RC' || (n % 3 + 1), 'AR' || (n % 4 + 1), 1000 + n * 123.4567,
       CASE WHEN n % 3 = 0 THEN 'Approved' ELSE 'Pending' END
FROM generate_series(1, 15) n;

-- Older than a year, and of the other hospital.
INSERT INTO PASSESSMENT VALUES
    (16, 'AS0016', 'H01', 'PT0002', 'IP16', 'Anna Mathew', CURRENT_DATE - 400, 'Dr. Joseph', 'RC1', 'AR1', 500.12345, 'Approved'),
    (17, 'AS0017', 'H02', 'PT0002', 'IP17', 'Anna Mathew', CURRENT_DATE - 10, 'Dr. Susan', 'RC1', 'AR1', 750.5, 'Pending');
