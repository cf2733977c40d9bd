-- The hospital's details, read for the heads of reports.
CREATE TABLE IF NOT EXISTS hospital_details (
    hoc_id       serial PRIMARY KEY,
    hoc_name     varchar(200) NOT NULL,
    hoc_address1 varchar(200),
    hoc_address2 varchar(200),
    hoc_city     varchar(100),
    hoc_phone    varchar(50)
);
