-- Tables of the EMR settings page. Every statement can run again on an existing database.

-- Master data owned by other hospital modules; the settings page only reads it.

CREATE TABLE IF NOT EXISTS hospital (
    ho_code varchar(20) PRIMARY KEY,
    hoc_name varchar(200) NOT NULL
);

CREATE TABLE IF NOT EXISTS pharmacy (
    ph_code varchar(20) PRIMARY KEY,
    phc_name varchar(200) NOT NULL
);

-- ouc_medicine_type 'M': an outlet that dispenses medicines.
CREATE TABLE IF NOT EXISTS outlet (
    ou_code varchar(20) PRIMARY KEY,
    ouc_desc varchar(200) NOT NULL,
    ouc_medicine_type varchar(1) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS op_counter (
    cn_code varchar(20) PRIMARY KEY,
    cnc_desc varchar(200) NOT NULL
);

CREATE TABLE IF NOT EXISTS age_group (
    ag_code varchar(20) PRIMARY KEY,
    agc_desc varchar(200) NOT NULL
);

CREATE TABLE IF NOT EXISTS radiology_type (
    prc_code varchar(20) PRIMARY KEY,
    prc_desc varchar(200) NOT NULL
);

-- Procedures and lab tests; pdc_type 'P' = procedure or investigation.
CREATE TABLE IF NOT EXISTS medical_procedure (
    pd_code varchar(20) PRIMARY KEY,
    pdc_desc varchar(200) NOT NULL,
    pdc_type varchar(1) NOT NULL
);

CREATE TABLE IF NOT EXISTS doctor (
    do_code varchar(20) PRIMARY KEY,
    doc_name varchar(200) NOT NULL,
    doc_physiotherapist varchar(1) NOT NULL DEFAULT 'N'
);

CREATE TABLE IF NOT EXISTS users (
    us_code varchar(20) PRIMARY KEY,
    usc_name varchar(100) NOT NULL
);

-- The settings page's own tables.

-- One row per doctor and DoctorSettingsDto property, the value as invariant text.
CREATE TABLE IF NOT EXISTS doctor_setting (
    do_code varchar(20) NOT NULL,
    name varchar(100) NOT NULL,
    value text NOT NULL,
    PRIMARY KEY (do_code, name)
);

-- One row per HospitalSettingsDto property, the value as invariant text.
CREATE TABLE IF NOT EXISTS hospital_setting (
    name varchar(100) PRIMARY KEY,
    value text NOT NULL
);

CREATE TABLE IF NOT EXISTS doctor_favourite_vital (
    do_code varchar(20) NOT NULL,
    vital_name varchar(50) NOT NULL,
    order_no integer NOT NULL,
    PRIMARY KEY (do_code, vital_name)
);

-- us_type 'O' (outpatient), 'I' (inpatient) or '' (both); default_doctor 'Y' or 'N'.
CREATE TABLE IF NOT EXISTS user_doctor_marking (
    us_code varchar(20) NOT NULL,
    us_type varchar(1) NOT NULL,
    do_code varchar(20) NOT NULL,
    slno integer NOT NULL,
    default_doctor varchar(1) NOT NULL,
    ho_code varchar(20),
    PRIMARY KEY (us_code, us_type, do_code)
);

-- Normal and panic ranges of the vital signs; ag_code '' and vnc_gender '' = the general row.
-- vnc_gender 'M', 'F' or 'B' (both).
CREATE TABLE IF NOT EXISTS vital_range (
    ag_code varchar(20) NOT NULL,
    vnc_gender varchar(1) NOT NULL,
    vnc_user_code varchar(20),
    temp_norm_max numeric,
    temp_norm_min numeric,
    pulse_norm_max numeric,
    pulse_norm_min numeric,
    resp_norm_max numeric,
    resp_norm_min numeric,
    sbp_norm_max numeric,
    sbp_norm_min numeric,
    dbp_norm_max numeric,
    dbp_norm_min numeric,
    weight_max numeric,
    weight_min numeric,
    height_max numeric,
    height_min numeric,
    hr_max numeric,
    hr_min numeric,
    headc_max numeric,
    headc_min numeric,
    vnn_apgar_norm_max numeric,
    vnn_apgar_norm_min numeric,
    vnn_abdomgirth_norm_max numeric,
    vnn_abdomgirth_norm_min numeric,
    birthweight_max numeric,
    birthweight_min numeric,
    waistc_max numeric,
    waistc_min numeric,
    vnn_ewsnorm_max numeric,
    vnn_ewsnorm_min numeric,
    hipc_max numeric,
    hipc_min numeric,
    midarm_max numeric,
    midarm_min numeric,
    headneckc_max numeric,
    headneckc_min numeric,
    spo2_norm_max numeric,
    spo2_norm_min numeric,
    crt_max numeric,
    crt_min numeric,
    bloodglucose_max numeric,
    bloodglucose_min numeric,
    painscore_max numeric,
    painscore_min numeric,
    temp_panic_max numeric,
    temp_panic_min numeric,
    pulse_panic_max numeric,
    pulse_panic_min numeric,
    resp_panic_max numeric,
    resp_panic_min numeric,
    sbp_panic_max numeric,
    sbp_panic_min numeric,
    dbp_panic_max numeric,
    dbp_panic_min numeric,
    weight_panic_max numeric,
    weight_panic_min numeric,
    height_panic_max numeric,
    height_panic_min numeric,
    hr_panic_max numeric,
    hr_panic_min numeric,
    headc_panic_max numeric,
    headc_panic_min numeric,
    vnn_apgar_panic_max numeric,
    vnn_apgar_panic_min numeric,
    vnn_abdomgirth_panic_max numeric,
    vnn_abdomgirth_panic_min numeric,
    birthweight_panic_max numeric,
    birthweight_panic_min numeric,
    waistc_panic_max numeric,
    waistc_panic_min numeric,
    hipc_panic_max numeric,
    hipc_panic_min numeric,
    vnn_ewspanic_max numeric,
    vnn_ewspanic_min numeric,
    midarm_panic_max numeric,
    midarm_panic_min numeric,
    headneckc_panic_max numeric,
    headneckc_panic_min numeric,
    spo2_panic_max numeric,
    spo2_panic_min numeric,
    crt_panic_max numeric,
    crt_panic_min numeric,
    bloodglucose_panic_max numeric,
    bloodglucose_panic_min numeric,
    painscore_panic_max numeric,
    painscore_panic_min numeric,
    PRIMARY KEY (ag_code, vnc_gender)
);

-- The lab tests (medical_procedure codes) used for APACHE II scoring; a single row.
CREATE TABLE IF NOT EXISTS apache_setting (
    slno serial PRIMARY KEY,
    arterial_ph varchar(20),
    serum_sodium varchar(20),
    serum_potassium varchar(20),
    haematocrit varchar(20),
    serum_creatinine_with varchar(20),
    serum_creatinine_without varchar(20),
    wbc varchar(20)
);
