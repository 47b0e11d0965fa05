-- Schema and reference rows of the refund payment page. Loads again without error.

CREATE TABLE IF NOT EXISTS hospital (
    hospital_id      integer PRIMARY KEY,
    hospital_name    varchar(100) NOT NULL,
    hospital_decimal integer NOT NULL   -- decimal places of amounts; 0 means the default, 2
);

-- A code whose first comma-separated part is "B" takes its bank from the bank list.
CREATE TABLE IF NOT EXISTS bank_payment_type (
    bp_code      varchar(20) PRIMARY KEY,
    bpc_paytypes varchar(50) NOT NULL
);

CREATE TABLE IF NOT EXISTS bank (
    bkc_code varchar(20) PRIMARY KEY,
    bkc_desc varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS swipe_machine (
    swc_code varchar(20) PRIMARY KEY,
    swc_desc varchar(100) NOT NULL,
    bkc_code varchar(20) NOT NULL REFERENCES bank
);

INSERT INTO hospital VALUES (1, 'General Hospital', 2) ON CONFLICT DO NOTHING;

INSERT INTO bank_payment_type VALUES
    ('B,CHQ', 'Cheque'),
    ('B,DD', 'Demand Draft'),
    ('O,NEFT', 'Online Transfer')
ON CONFLICT DO NOTHING;

INSERT INTO bank VALUES
    ('BK01', 'City Bank'),
    ('BK02', 'Union Savings Bank')
ON CONFLICT DO NOTHING;

INSERT INTO swipe_machine VALUES
    ('S1', 'Front Desk Terminal', 'BK01'),
    ('S2', 'Pharmacy Terminal', 'BK02')
ON CONFLICT DO NOTHING;
