-- Stand-in master data. These tables are owned by other hospital modules (hospital, pharmacy,
-- outlets, OP counters, age groups, radiology types, procedures, doctors, users); the settings
-- page only reads them. Load after src/App_Data/schema.sql; loading again changes nothing.

INSERT INTO hospital (ho_code, hoc_name) VALUES
    ('H001', 'City General Hospital')
ON CONFLICT DO NOTHING;

INSERT INTO pharmacy (ph_code, phc_name) VALUES
    ('PH01', 'Main Pharmacy'),
    ('PH02', 'OP Pharmacy'),
    ('PH03', 'Emergency Pharmacy')
ON CONFLICT DO NOTHING;

INSERT INTO outlet (ou_code, ouc_desc, ouc_medicine_type) VALUES
    ('OU01', 'Central Store', 'M'),
    ('OU02', 'IP Pharmacy Outlet', 'M'),
    ('OU03', 'Ward Nursing Station', ''),
    ('OU04', 'Medical Records', '')
ON CONFLICT DO NOTHING;

INSERT INTO op_counter (cn_code, cnc_desc) VALUES
    ('CN01', 'OP Counter 1'),
    ('CN02', 'OP Counter 2')
ON CONFLICT DO NOTHING;

INSERT INTO age_group (ag_code, agc_desc) VALUES
    ('AG01', 'Neonate'),
    ('AG02', 'Child'),
    ('AG03', 'Adult')
ON CONFLICT DO NOTHING;

INSERT INTO radiology_type (prc_code, prc_desc) VALUES
    ('RT01', 'X-Ray'),
    ('RT02', 'Ultrasound'),
    ('RT03', 'CT Scan')
ON CONFLICT DO NOTHING;

INSERT INTO medical_procedure (pd_code, pdc_desc, pdc_type) VALUES
    ('LAB01', 'Arterial pH', 'P'),
    ('LAB02', 'Serum Sodium', 'P'),
    ('LAB03', 'Serum Potassium', 'P'),
    ('LAB04', 'Haematocrit', 'P'),
    ('LAB05', 'Serum Creatinine', 'P'),
    ('LAB06', 'WBC Count', 'P'),
    ('LAB07', 'Serum Bilirubin', 'P'),
    ('LAB08', 'INR', 'P'),
    ('PR01', 'ECG', 'P'),
    ('PR02', 'Wound Dressing', 'P'),
    ('SV01', 'Bed Charges', 'S'),
    ('SV02', 'Ambulance Service', 'S')
ON CONFLICT DO NOTHING;

INSERT INTO doctor (do_code, doc_name, doc_physiotherapist) VALUES
    ('D001', 'Dr. Anil Kumar', 'N'),
    ('D002', 'Dr. Beena Thomas', 'N'),
    ('D003', 'Dr. Charles Mathew', 'N'),
    ('D004', 'Dr. Divya Menon', 'Y'),
    ('D005', 'Dr. Elias George', 'Y')
ON CONFLICT DO NOTHING;

INSERT INTO users (us_code, usc_name) VALUES
    ('U001', 'DSOFT'),
    ('U002', 'SUPERVISOR'),
    ('U003', 'NURSE1'),
    ('U004', 'RECEPTION1')
ON CONFLICT DO NOTHING;
