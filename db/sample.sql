-- Rows for trying the page: OP bill OPB1001 (module OPC) and IP bill IPB2001 of admission IP3001.
INSERT INTO hospital_settings (hospital_decimal, req_doctor_flag, multi_hosp) VALUES (2, 'Y', 'N');

INSERT INTO doctors (do_code, doc_name, dp_type) VALUES
    ('D001', 'Dr Asha Menon', 'P'), ('D002', 'Dr Omar Farouk', 'P'), ('D003', 'Dr Lina Haddad', 'C');

INSERT INTO op_lines (module_name, module_no, top_up_bill, slno, type, activity_id, item_code, item_desc, proc_type,
    bmc_cnt, op_no, lab, docode, reqdocode, sccode, inv_date, cpt_code, internal_code, claim, lab_result, radio_result,
    lab_sample_gen, op_ceiling) VALUES
    ('OPC', 'OPB1001', 'N', 1, 'BIL', 'ACT1', 'CPT99213', 'Consultation', 'PROCEDURE', 1, 'OP501', NULL, 'D001', 'D001', 'SC1',
        '2026-12-01 09:30', '99213', 'INT1', 150.5, NULL, NULL, NULL, 120.5),
    ('OPC', 'OPB1001', 'N', 2, 'BIL', 'ACT2', 'LAB001', 'Complete blood count', 'LAB', 1, 'OP501', 'Y', 'D003', 'D003', 'SC2',
        '2026-12-01 09:45', '85025', 'INT2', 45, 'Y', NULL, 'C', 1500),
    ('OPC', 'OPB1001', 'N', 3, 'RAD', 'ACT3', 'RAD001', 'Chest X-ray', 'RADIOLOGY', 2, 'OP501', NULL, 'D002', 'D002', 'SC2',
        '2026-12-01 10:00', '71046', 'INT3', 80, NULL, 'Y', NULL, 0),
    ('OPC', 'OPB1001', 'N', 4, 'PHR', 'ACT4', 'PH001', 'Paracetamol 500 mg', 'TREATMENT', 1, 'OP501', NULL, 'D001', 'D001', 'SC3',
        '2026-12-01 10:15', NULL, 'INT4', 0, NULL, NULL, NULL, 0),
    ('OPC', 'OPB1001', 'Y', 5, 'BIL', 'ACT5', 'CPT99214', 'Follow-up consultation', 'PROCEDURE', 1, 'OP501', NULL, 'D001', 'D001', 'SC1',
        '2026-12-02 11:00', '99214', 'INT5', 60, NULL, NULL, NULL, 0);

INSERT INTO ip_lines (bm_no, ip_no, slno, type, activity_id, item_code, item_desc, proc_type, bmc_cnt, lab, docode,
    reqdocode, inv_date, cpt_code, drg_proc, encounter, internal_code, claim, lab_result, radio_result, lab_sample_gen) VALUES
    ('IPB2001', 'IP3001', 1, 'BIL', 'ACT11', 'DRG470', 'Hip replacement', 'PROCEDURE', 1, NULL, 'D001', 'D001',
        '2026-12-03 08:00', '27130', 'Y', 'Y', 'INT11', 2000, NULL, NULL, NULL),
    ('IPB2001', 'IP3001', 2, 'BIL', 'ACT12', 'DRG471', 'Anaesthesia', 'PROCEDURE', 1, NULL, 'D002', 'D002',
        '2026-12-03 08:30', NULL, 'Y', 'N', 'INT12', 0, NULL, NULL, NULL),
    ('IPB2001', 'IP3001', 3, 'BIL', 'ACT13', 'LAB002', 'Blood culture', 'LAB', 1, 'Y', 'D003', 'D003',
        '2026-12-03 09:00', NULL, 'N', NULL, 'INT13', 80, 'Y', NULL, 'SC'),
    ('IPB2001', 'IP3001', 4, 'RAD', 'ACT14', 'RAD002', 'Hip X-ray', 'RADIOLOGY', 3, NULL, 'D002', 'D002',
        '2026-12-03 10:00', NULL, 'N', NULL, 'INT14', 120, NULL, 'Y', NULL),
    ('IPB2001', 'IP3001', 5, 'PHR', 'ACT15', 'PH002', 'Dressing kit', 'TREATMENT', 1, NULL, 'D001', 'D001',
        '2026-12-03 11:00', NULL, 'N', NULL, 'INT15', 0, NULL, NULL, NULL);

INSERT INTO approval_required (sc_code, pd_code) VALUES ('SC1', 'CPT99213');
INSERT INTO visit_diagnoses (visit_no, do_code, ho_code, icd_code) VALUES ('V501', 'D001', 'H1', 'M16.1');
INSERT INTO admission_diagnoses (visit_no, ho_code, icd_code) VALUES ('V601', 'H1', 'M16.1');
INSERT INTO result_icd_codes (icd_code) VALUES ('M16.1');
INSERT INTO result_procedure_codes (pd_code) VALUES ('LAB001');
