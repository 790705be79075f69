-- Tables the claim-line remarks entry page reads and writes. Running this again recreates them.
DROP TABLE IF EXISTS hospital_settings, doctors, op_lines, ip_lines, approval_required,
    visit_diagnoses, admission_diagnoses, result_icd_codes, result_procedure_codes;

CREATE TABLE hospital_settings (
    hospital_decimal integer NOT NULL DEFAULT 2,
    req_doctor_flag  varchar(1) NOT NULL DEFAULT 'N',
    multi_hosp       varchar(1) NOT NULL DEFAULT 'N'
);

CREATE TABLE doctors (
    do_code  varchar(20) PRIMARY KEY,
    doc_name varchar(100) NOT NULL,
    dp_type  varchar(5) NOT NULL DEFAULT ''
);

CREATE TABLE op_lines (
    module_name    varchar(10) NOT NULL,
    module_no      varchar(20) NOT NULL,
    top_up_bill    varchar(1) NOT NULL DEFAULT 'N',
    slno           integer NOT NULL,
    type           varchar(10) NOT NULL,
    activity_id    varchar(20) NOT NULL DEFAULT '',
    item_code      varchar(20) NOT NULL,
    item_desc      varchar(200) NOT NULL DEFAULT '',
    proc_type      varchar(20) NOT NULL DEFAULT '',
    bmc_cnt        integer,
    tsc_pdcodesub  varchar(20),
    pdc_reptype    varchar(20),
    pg_code        varchar(20),
    op_no          varchar(20),
    lab            varchar(1),
    appreq         varchar(1),
    reqdocode      varchar(20),
    docode         varchar(20),
    sccode         varchar(20),
    inv_date       timestamp NOT NULL DEFAULT now(),
    cpt_code       varchar(20),
    internal_code  varchar(20),
    claim          numeric(14,3),
    approval_code  varchar(25),
    lab_result     varchar(1),
    radio_result   varchar(1),
    tooth_no       varchar(100),
    lab_sample_gen varchar(5),
    remarks        varchar(1000),
    modifier       varchar(1000),
    op_ceiling     numeric(14,3) NOT NULL DEFAULT 0
);

CREATE TABLE ip_lines (
    bm_no          varchar(20) NOT NULL,
    ip_no          varchar(20) NOT NULL,
    slno           integer NOT NULL,
    type           varchar(10) NOT NULL,
    activity_id    varchar(20) NOT NULL DEFAULT '',
    item_code      varchar(20) NOT NULL,
    item_desc      varchar(200) NOT NULL DEFAULT '',
    proc_type      varchar(20) NOT NULL DEFAULT '',
    bmc_cnt        integer,
    tsc_pdcodesub  varchar(20),
    pdc_reptype    varchar(20),
    pg_code        varchar(20),
    lab            varchar(1),
    appreq         varchar(1),
    reqdocode      varchar(20),
    docode         varchar(20),
    inv_date       timestamp NOT NULL DEFAULT now(),
    cpt_code       varchar(20),
    drg_proc       varchar(1) NOT NULL DEFAULT 'N',
    encounter      varchar(1),
    internal_code  varchar(20),
    claim          numeric(14,3),
    approval_code  varchar(25),
    lab_result     varchar(1),
    radio_result   varchar(1),
    tooth_no       varchar(100),
    lab_sample_gen varchar(5),
    remarks        varchar(1000),
    modifier       varchar(1000)
);

-- Service category and procedure pairs that need an approval code.
CREATE TABLE approval_required (
    sc_code varchar(20) NOT NULL,
    pd_code varchar(20) NOT NULL
);

-- Diagnoses recorded on an OP visit (by a doctor) and on an IP admission.
CREATE TABLE visit_diagnoses (
    visit_no varchar(20) NOT NULL,
    do_code  varchar(20) NOT NULL,
    ho_code  varchar(20) NOT NULL,
    icd_code varchar(20)
);

CREATE TABLE admission_diagnoses (
    visit_no varchar(20) NOT NULL,
    ho_code  varchar(20) NOT NULL,
    icd_code varchar(20)
);

-- Diagnosis and procedure codes whose result must go with the claim.
CREATE TABLE result_icd_codes (
    icd_code varchar(20) NOT NULL
);

CREATE TABLE result_procedure_codes (
    pd_code varchar(20) NOT NULL
);
