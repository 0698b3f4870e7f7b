-- Database of the administration program: one CREATE TABLE per table that src/ and the framework use,
-- then the seed rows the screens read but never write.
-- Written in the subset that both SQL Server and SQLite (behind the SQL Server stand-in) run:
-- one statement per semicolon, no GO, no IDENTITY (keys come from GetKey), no schema prefixes,
-- no defaults. Types are declared as SQL Server declares them. Long text columns use ntext,
-- because SQLite cannot parse the (max) length of nvarchar(max).
-- custom_screens and plan_treatments have no primary key: buttons are swapped by one UPDATE over
-- two rows, and a plan may list the same treatment twice. The phys_exam_* tables, visits and
-- checked_in hold patient data written by other programs and may stay empty.

CREATE TABLE alert_types (
    alert_type_id int NOT NULL,
    description nvarchar(255),
    occurs nvarchar(50),
    counter int,
    status nvarchar(20),
    message_text nvarchar(2000),
    show_when nvarchar(50),
    message_type nvarchar(50),
    sequence_no int,
    counter_multiple nvarchar(255),
    send_to_external_system nvarchar(1),
    PRIMARY KEY (alert_type_id)
);

-- The framework's audit trail (swglobals.AuditInsert).
CREATE TABLE audit_log (
    audit_id int NOT NULL,
    screen_id int,
    patient_id int,
    case_id int,
    visit_id int,
    old_value ntext,
    new_value ntext,
    field_name nvarchar(128),
    description nvarchar(255),
    action_type nvarchar(1),
    employee_id int,
    audit_date datetime,
    PRIMARY KEY (audit_id)
);

CREATE TABLE categories (
    category_id int NOT NULL,
    description nvarchar(100),
    cat_type nvarchar(20),
    sequence_no int,
    PRIMARY KEY (category_id)
);

CREATE TABLE categories_mapping (
    category_id int NOT NULL,
    mapped_id int NOT NULL,
    cat_type nvarchar(20) NOT NULL,
    sequence_no int,
    PRIMARY KEY (category_id, cat_type, mapped_id)
);

CREATE TABLE checked_in (
    patient_id int NOT NULL,
    room_id int,
    PRIMARY KEY (patient_id)
);

CREATE TABLE clinical_decisions (
    decision_id int NOT NULL,
    name nvarchar(50),
    description nvarchar(2000),
    status nvarchar(20),
    rule_type nvarchar(50),
    include_dates nvarchar(1),
    from_date datetime,
    to_date datetime,
    freq_period nvarchar(8),
    freq_count int,
    age_begin nvarchar(3),
    age_end nvarchar(3),
    age_condition nvarchar(50),
    sex nvarchar(10),
    race nvarchar(50),
    ethnicity_id int,
    language_id int,
    bibliography nvarchar(3000),
    decision_sql ntext,
    medline_code nvarchar(50),
    medline_type nvarchar(50),
    PRIMARY KEY (decision_id)
);

CREATE TABLE clinical_decisions_allergy (
    decision_id int NOT NULL,
    allergy_id int NOT NULL,
    medication nvarchar(255),
    PRIMARY KEY (allergy_id)
);

CREATE TABLE clinical_decisions_assign (
    decision_id int NOT NULL,
    security_id int NOT NULL,
    create_employee_id int,
    PRIMARY KEY (decision_id, security_id)
);

CREATE TABLE clinical_decisions_conditions (
    decision_id int NOT NULL,
    condition_id int NOT NULL,
    diagnosis_code_id int,
    PRIMARY KEY (condition_id)
);

CREATE TABLE clinical_decisions_laboratory (
    decision_id int NOT NULL,
    lab_results_id int NOT NULL,
    test_name nvarchar(255),
    measure nvarchar(20),
    value nvarchar(50),
    and_or nvarchar(3),
    PRIMARY KEY (lab_results_id)
);

CREATE TABLE clinical_decisions_medications (
    decision_id int NOT NULL,
    medication_id int NOT NULL,
    medication nvarchar(255),
    PRIMARY KEY (medication_id)
);

CREATE TABLE clinical_decisions_where (
    decision_id int NOT NULL,
    custom_where_id int NOT NULL,
    and_or nvarchar(10),
    column_name nvarchar(128),
    table_name nvarchar(128),
    criteria nvarchar(255),
    operator nvarchar(20),
    type nvarchar(20),
    PRIMARY KEY (custom_where_id)
);

CREATE TABLE custom_screens (
    screen_id int NOT NULL,
    button_id int NOT NULL,
    button_text nvarchar(40),
    button_phrase ntext,
    button_color int,
    button_color_name nvarchar(50) NOT NULL,
    category nvarchar(50),
    allow_phrase_edit nvarchar(1),
    row_version int
);

CREATE TABLE daily_living_text (
    dla_id int NOT NULL,
    language_id int NOT NULL,
    screen_id int NOT NULL,
    statement_1 nvarchar(150),
    statement_2 nvarchar(150),
    statement_3 nvarchar(150),
    statement_4 nvarchar(150),
    statement_5 nvarchar(150),
    statement_6 nvarchar(150),
    PRIMARY KEY (dla_id, language_id, screen_id)
);

CREATE TABLE daily_living_text2 (
    dla_id int NOT NULL,
    language_id int NOT NULL,
    screen_id int NOT NULL,
    statement_1 nvarchar(150),
    statement_2 nvarchar(150),
    statement_3 nvarchar(150),
    statement_4 nvarchar(150),
    statement_5 nvarchar(150),
    statement_6 nvarchar(150),
    PRIMARY KEY (dla_id, language_id, screen_id)
);

CREATE TABLE diagnostic_codes (
    diagnostic_id int NOT NULL,
    code nvarchar(20),
    description nvarchar(255),
    category nvarchar(50),
    status nvarchar(20),
    external_diagnostic_id nvarchar(50),
    PRIMARY KEY (diagnostic_id)
);

CREATE TABLE duress_loss_items (
    duress_loss_item_id int NOT NULL,
    duress_loss_level_id int NOT NULL,
    description nvarchar(1000),
    status nvarchar(20),
    sequence_no int,
    PRIMARY KEY (duress_loss_level_id, duress_loss_item_id)
);

CREATE TABLE duress_loss_levels (
    duress_loss_item_id int NOT NULL,
    duress_loss_type_id int NOT NULL,
    description nvarchar(60),
    status nvarchar(20),
    sequence_no int,
    PRIMARY KEY (duress_loss_item_id, duress_loss_type_id)
);

CREATE TABLE education (
    education_id int NOT NULL,
    description nvarchar(100),
    status nvarchar(20),
    launch_path nvarchar(200),
    key_words nvarchar(1000),
    external_source nvarchar(1),
    PRIMARY KEY (education_id)
);

CREATE TABLE Ending_phrases (
    Ending_id int NOT NULL,
    Ending_type_id int NOT NULL,
    Ending_1 nvarchar(1500),
    Ending_2 nvarchar(1500),
    Ending_3 nvarchar(1500),
    Ending_4 nvarchar(1500),
    Ending_5 nvarchar(1500),
    label_1 nvarchar(20),
    label_2 nvarchar(20),
    label_3 nvarchar(20),
    label_4 nvarchar(20),
    label_5 nvarchar(20),
    PRIMARY KEY (Ending_id, Ending_type_id)
);

CREATE TABLE Ending_types (
    Ending_type_id int NOT NULL,
    description nvarchar(30),
    PRIMARY KEY (Ending_type_id)
);

CREATE TABLE exercises (
    exercise_id int NOT NULL,
    description nvarchar(50),
    status nvarchar(20),
    units nvarchar(50),
    seq_no int,
    PRIMARY KEY (exercise_id)
);

CREATE TABLE exercises_area_mapping (
    treatment_area_id int NOT NULL,
    exercise_id int NOT NULL,
    sequence_no int,
    create_dt datetime,
    PRIMARY KEY (treatment_area_id, exercise_id)
);

CREATE TABLE external_entities (
    facility_id int NOT NULL,
    facility_name nvarchar(50),
    facility_app nvarchar(50),
    facility_code nvarchar(50),
    facility_description nvarchar(300),
    ftp_port nvarchar(30),
    ftp_user nvarchar(30),
    ftp_host nvarchar(30),
    ftp_password nvarchar(30),
    ftp_passive nvarchar(1),
    ftp_anonymous nvarchar(1),
    mail_to nvarchar(40),
    ftp_secure_ssl nvarchar(20),
    ftp_upload_folder nvarchar(50),
    ftp_prefix nvarchar(20),
    PRIMARY KEY (facility_id)
);

CREATE TABLE functional_items (
    functional_item_id int NOT NULL,
    functional_level_id int NOT NULL,
    functional_sub_level_id int NOT NULL,
    description nvarchar(1000),
    status nvarchar(20),
    sequence_no int,
    PRIMARY KEY (functional_level_id, functional_sub_level_id, functional_item_id)
);

CREATE TABLE functional_levels (
    functional_level_id int NOT NULL,
    description nvarchar(60),
    status nvarchar(20),
    sequence_no int,
    PRIMARY KEY (functional_level_id)
);

CREATE TABLE functional_sub_levels (
    functional_sub_level_id int NOT NULL,
    functional_level_id int NOT NULL,
    description nvarchar(60),
    status nvarchar(20),
    sequence_no int,
    PRIMARY KEY (functional_level_id, functional_sub_level_id)
);

CREATE TABLE image_areas (
    image_id int NOT NULL,
    image_areas_id int NOT NULL,
    description nvarchar(100),
    coordinates nvarchar(200),
    selected_color int,
    tooltip_text nvarchar(50),
    status nvarchar(20),
    body_side nvarchar(20),
    PRIMARY KEY (image_id, image_areas_id)
);

CREATE TABLE image_areas_options (
    image_id int NOT NULL,
    image_areas_id int NOT NULL,
    option_id int NOT NULL,
    description nvarchar(50),
    option_type nvarchar(50),
    PRIMARY KEY (image_id, image_areas_id, option_id)
);

CREATE TABLE image_areas_options_types (
    option_id int NOT NULL,
    option_type_id int NOT NULL,
    sequence_no int,
    row_version int,
    PRIMARY KEY (option_id, option_type_id)
);

CREATE TABLE image_areas_translations (
    image_id int NOT NULL,
    image_areas_id int NOT NULL,
    language_id int NOT NULL,
    description nvarchar(200),
    PRIMARY KEY (image_id, image_areas_id, language_id)
);

CREATE TABLE image_discipline (
    image_id int NOT NULL,
    description nvarchar(50),
    image_file_name nvarchar(100),
    PRIMARY KEY (image_id)
);

CREATE TABLE image_option_translations (
    option_type_id int NOT NULL,
    language_id int NOT NULL,
    description nvarchar(80),
    PRIMARY KEY (option_type_id, language_id)
);

CREATE TABLE image_option_types (
    option_type_id int NOT NULL,
    option_type nvarchar(50),
    description nvarchar(40),
    print_desc1 nvarchar(100),
    print_desc2 nvarchar(100),
    print_desc3 nvarchar(100),
    PRIMARY KEY (option_type_id)
);

CREATE TABLE introduction_phrases (
    Introduction_id int NOT NULL,
    Introduction_type_id int NOT NULL,
    Introduction_1 nvarchar(1200),
    Introduction_2 nvarchar(1200),
    Introduction_3 nvarchar(1200),
    Introduction_4 nvarchar(1200),
    Introduction_5 nvarchar(1200),
    label_1 nvarchar(20),
    label_2 nvarchar(20),
    label_3 nvarchar(20),
    label_4 nvarchar(20),
    label_5 nvarchar(20),
    PRIMARY KEY (Introduction_id, Introduction_type_id)
);

CREATE TABLE introduction_types (
    introduction_type_id int NOT NULL,
    description nvarchar(30),
    PRIMARY KEY (introduction_type_id)
);

CREATE TABLE label_options (
    label_option_id int NOT NULL,
    label_id int,
    description nvarchar(30),
    seq_no int,
    PRIMARY KEY (label_option_id)
);

CREATE TABLE label_options_mapping (
    label_mapping_id int NOT NULL,
    label_option_id int,
    label_id int,
    description nvarchar(50),
    seq_no int,
    PRIMARY KEY (label_mapping_id)
);

CREATE TABLE language (
    language_id int NOT NULL,
    description nvarchar(50),
    sequence_no int,
    status nvarchar(20),
    iso2_code nvarchar(9),
    PRIMARY KEY (language_id)
);

CREATE TABLE letter_tags (
    tag nvarchar(50) NOT NULL,
    description nvarchar(255),
    sequence_no int,
    PRIMARY KEY (tag)
);

CREATE TABLE letters (
    letter_id int NOT NULL,
    description nvarchar(40),
    re_description nvarchar(40),
    letter_text ntext,
    sequence_no int NOT NULL,
    center_header nvarchar(1),
    no_print_header nvarchar(1),
    no_print_recipient_address nvarchar(1),
    print_provider_signature nvarchar(1),
    print_recipient_fax nvarchar(1),
    print_recipient_phone nvarchar(1),
    PRIMARY KEY (letter_id)
);

CREATE TABLE medications (
    medications_id int NOT NULL,
    medication nvarchar(100),
    dose nvarchar(25),
    form nvarchar(25),
    route nvarchar(50),
    frequency nvarchar(200),
    status nvarchar(20),
    generic_name nvarchar(200),
    rxcui nvarchar(8),
    strength_value nvarchar(25),
    strength_unit nvarchar(25),
    dose_unit nvarchar(25),
    PRIMARY KEY (medications_id)
);

CREATE TABLE mu_setup (
    import_export_id int NOT NULL,
    mu_from_dt datetime,
    mu_to_dt datetime,
    domain nvarchar(100),
    from_name nvarchar(100),
    health_vault_id nvarchar(100),
    surveillance_path nvarchar(100),
    immunization_path nvarchar(100),
    ccr_path nvarchar(100),
    cpoe_stage_1_not_alternate nvarchar(1),
    vitals_from_2_years_old nvarchar(1),
    no_height_weight nvarchar(1),
    no_blood_pressure nvarchar(1),
    MUStage nvarchar(20),
    registry_id nvarchar(9),
    registry_name nvarchar(100),
    pqri_path nvarchar(100),
    rcopia_app nvarchar(100),
    rcopia_practice_name nvarchar(100),
    rcopia_ans2 nvarchar(100),
    rcopia_ans1 nvarchar(100),
    rcopia_patient_system_name nvarchar(100),
    rcopia_secret_key nvarchar(100),
    rcopia_user_id nvarchar(100),
    rcopia_user_external_id nvarchar(100),
    rcopia_practice_user_name nvarchar(100),
    rcopia_portal_system_name nvarchar(100),
    images_path nvarchar(100),
    lab_results_path nvarchar(100),
    health_vault_practice_name nvarchar(100),
    logo_path nvarchar(100),
    health_vault_email nvarchar(1000),
    privacy_statement nvarchar(3000),
    terms_of_use nvarchar(3000),
    direct_port nvarchar(50),
    direct_attachment_dir nvarchar(300),
    direct_password nvarchar(50),
    direct_server nvarchar(50),
    direct_user nvarchar(70),
    rcopia_enable_prescriptions nvarchar(1),
    PRIMARY KEY (import_export_id)
);

CREATE TABLE ortho_areas (
    ortho_area_id int NOT NULL,
    description nvarchar(100),
    PRIMARY KEY (ortho_area_id)
);

CREATE TABLE ortho_areas_tests (
    ortho_area_test_id int NOT NULL,
    ortho_area_id int,
    sequence_no int,
    description nvarchar(255),
    status nvarchar(20),
    PRIMARY KEY (ortho_area_test_id)
);

CREATE TABLE phys_exam_diagnosis (
    visit_id int,
    diagnostic_id int
);

CREATE TABLE phys_exam_duties_duress (
    duress_loss_item_id int
);

CREATE TABLE phys_exam_function_limits (
    functional_item_id int
);

CREATE TABLE phys_exam_function_prior (
    functional_item_id int
);

CREATE TABLE phys_exam_loss_enjoyment (
    duress_loss_item_id int
);

CREATE TABLE plan_treatments (
    plan_id int NOT NULL,
    treatment_id int NOT NULL,
    freq_count nvarchar(20),
    freq nvarchar(50),
    freq_time nvarchar(20),
    freq_duration nvarchar(20),
    freq_duration_span nvarchar(10),
    diagnostic_id int,
    purpose nvarchar(1000),
    row_version int,
    plan_order int
);

CREATE TABLE plans (
    plan_id int NOT NULL,
    description nvarchar(60),
    status nvarchar(20),
    sequence_no int,
    Plan_goals ntext,
    Plan_Comments ntext,
    PRIMARY KEY (plan_id)
);

CREATE TABLE post_signature_settings (
    post_signature_settings_id int NOT NULL,
    show_cpt_code nvarchar(1),
    signature_pad_type nvarchar(10),
    opening_instructions1 nvarchar(60),
    opening_instructions2 nvarchar(60),
    terms_and_agreements1 nvarchar(60),
    terms_and_agreements2 nvarchar(60),
    post_message1 nvarchar(60),
    post_message2 nvarchar(60),
    post_message3 nvarchar(60),
    PRIMARY KEY (post_signature_settings_id)
);

CREATE TABLE prognosis_phrases (
    prognosis_id int NOT NULL,
    prognosis_type_id int NOT NULL,
    prognosis_1 nvarchar(1500),
    prognosis_2 nvarchar(1500),
    prognosis_3 nvarchar(1500),
    prognosis_4 nvarchar(1500),
    prognosis_5 nvarchar(1500),
    label_1 nvarchar(20),
    label_2 nvarchar(20),
    label_3 nvarchar(20),
    label_4 nvarchar(20),
    label_5 nvarchar(20),
    PRIMARY KEY (prognosis_id, prognosis_type_id)
);

CREATE TABLE prognosis_types (
    prognosis_type_id int NOT NULL,
    description nvarchar(30),
    PRIMARY KEY (prognosis_type_id)
);

CREATE TABLE reactions (
    reaction_id int NOT NULL,
    description nvarchar(50),
    status nvarchar(20),
    PRIMARY KEY (reaction_id)
);

CREATE TABLE roland_morris_text (
    roland_morris_id int NOT NULL,
    language_id int NOT NULL,
    description nvarchar(200),
    row_version int,
    PRIMARY KEY (roland_morris_id, language_id)
);

CREATE TABLE rooms (
    room_id int NOT NULL,
    room_code nvarchar(14),
    description nvarchar(60),
    PRIMARY KEY (room_id)
);

CREATE TABLE screen_part (
    screen_part_id int NOT NULL,
    description nvarchar(50),
    status nvarchar(20),
    PRIMARY KEY (screen_part_id)
);

CREATE TABLE security (
    security_id int NOT NULL,
    name nvarchar(50),
    PRIMARY KEY (security_id)
);

CREATE TABLE subluxation_area_listings (
    subluxation_area_id int NOT NULL,
    subluxation_listing_id int NOT NULL,
    seq_no int NOT NULL,
    PRIMARY KEY (subluxation_area_id, subluxation_listing_id)
);

CREATE TABLE subluxation_areas (
    subluxation_area_id int NOT NULL,
    area nvarchar(20),
    default_desc nvarchar(40),
    seq_no int,
    status nvarchar(20),
    PRIMARY KEY (subluxation_area_id)
);

CREATE TABLE subluxation_listings (
    subluxation_listing_id int NOT NULL,
    listing nvarchar(30),
    status nvarchar(20),
    PRIMARY KEY (subluxation_listing_id)
);

CREATE TABLE treatment_area (
    treatment_area_id int NOT NULL,
    area nvarchar(50),
    treatment_area_cat_id int,
    seq_no int,
    seq_no_activity int,
    PRIMARY KEY (treatment_area_id)
);

CREATE TABLE treatment_area_categories (
    treatment_area_cat_id int NOT NULL,
    PRIMARY KEY (treatment_area_cat_id)
);

CREATE TABLE treatment_categories (
    treatment_cat_id int NOT NULL,
    description nvarchar(50),
    PRIMARY KEY (treatment_cat_id)
);

CREATE TABLE treatments (
    treatment_id int NOT NULL,
    description nvarchar(255),
    treatment_cat_id int,
    freq_count nvarchar(20),
    freq_time nvarchar(20),
    freq_duration nvarchar(20),
    sequence_no int,
    purpose nvarchar(1000),
    auto_purpose nvarchar(1),
    status nvarchar(20),
    PRIMARY KEY (treatment_id)
);

CREATE TABLE visits (
    visit_id int NOT NULL,
    patient_id int,
    PRIMARY KEY (visit_id)
);

CREATE TABLE waiting_room_settings (
    waiting_room_id int NOT NULL,
    welcome_msg nvarchar(300),
    sound_on_update nvarchar(1),
    num_rows_displayed int,
    dont_show_not_assigned nvarchar(1),
    custom_sound_file_path nvarchar(100),
    PRIMARY KEY (waiting_room_id)
);

CREATE TABLE workflow_items (
    screen_id int NOT NULL,
    name nvarchar(100),
    language_id int NOT NULL,
    PRIMARY KEY (screen_id, language_id)
);

-- Framework tables (contracts in the helper rules): the key table behind GetKey and the combo lists
-- behind swComboBox.LoadComboBox.

CREATE TABLE key_increment (
    table_name nvarchar(128) NOT NULL,
    column_name nvarchar(128) NOT NULL,
    last_key int NOT NULL,
    PRIMARY KEY (table_name, column_name)
);

CREATE TABLE combo_lists (
    combo_box_id int NOT NULL,
    item_value nvarchar(255),
    item_text nvarchar(255),
    seq_no int
);

-- ---------------------------------------------------------------------------------------------
-- Seed rows
-- ---------------------------------------------------------------------------------------------

-- Single settings rows (the screens force key 1).
INSERT INTO mu_setup (import_export_id, mu_from_dt, mu_to_dt, MUStage, registry_name, surveillance_path, immunization_path, ccr_path, pqri_path, images_path, lab_results_path, logo_path, cpoe_stage_1_not_alternate, vitals_from_2_years_old, no_height_weight, no_blood_pressure, rcopia_enable_prescriptions)
VALUES (1, '2024-01-01T00:00:00', '2024-12-31T00:00:00', 'Stage 2', 'State Immunization Registry', 'C:\ClinicData\Surveillance', 'C:\ClinicData\Immunization', 'C:\ClinicData\CCR', 'C:\ClinicData\PQRI', 'C:\ClinicData\Images', 'C:\ClinicData\LabResults', 'C:\ClinicData\logo.bmp', 'N', 'Y', 'N', 'N', 'N');

INSERT INTO post_signature_settings (post_signature_settings_id, show_cpt_code, signature_pad_type, opening_instructions1, opening_instructions2, terms_and_agreements1, terms_and_agreements2, post_message1, post_message2, post_message3)
VALUES (1, 'Y', '4x5', 'Please review the services listed below', 'and sign in the box provided.', 'I certify that I received the services', 'listed on this page today.', 'Thank you for your visit.', 'Please see the front desk', 'to schedule your next appointment.');

INSERT INTO waiting_room_settings (waiting_room_id, welcome_msg, sound_on_update, num_rows_displayed, dont_show_not_assigned, custom_sound_file_path)
VALUES (1, 'Welcome to our office. You will be called shortly.', 'Y', 10, 'N', NULL);

-- Languages: 1 is the base language, 2 the translation language.
INSERT INTO language (language_id, description, sequence_no, status, iso2_code) VALUES
    (1, 'English', 1, 'Active', 'en'),
    (2, 'Spanish', 2, 'Active', 'es');

-- Custom-button screens listed by CustomScreen (79-81 and 168-174 use print-in list -39).
INSERT INTO workflow_items (screen_id, name, language_id) VALUES
    (75, 'Subjective Complaints', 1),
    (76, 'Objective Findings', 1),
    (77, 'Assessment', 1),
    (78, 'Treatment Plan', 1),
    (79, 'Exam History', 1),
    (80, 'Exam Findings', 1),
    (81, 'Exam Conclusions', 1),
    (161, 'Patient Progress', 1),
    (162, 'Activities of Daily Living', 1),
    (163, 'Home Care Instructions', 1),
    (164, 'Modalities', 1),
    (165, 'Therapeutic Procedures', 1),
    (166, 'Visit Notes', 1),
    (167, 'Rehab Notes', 1),
    (168, 'Past History', 1),
    (169, 'Family History', 1),
    (170, 'Social History', 1),
    (171, 'Review of Systems', 1),
    (172, 'Orthopedic Findings', 1),
    (173, 'Neurological Findings', 1),
    (174, 'Exam Recommendations', 1);

-- Security groups (ClinicalDecisionsAssign).
INSERT INTO security (security_id, name) VALUES
    (1, 'Administrators'),
    (2, 'Doctors'),
    (3, 'Therapists'),
    (4, 'Front Desk'),
    (5, 'Billing');

-- Merge tags offered by the letter editor.
INSERT INTO letter_tags (tag, description, sequence_no) VALUES
    ('<FirstName>', 'Patient first name', 1),
    ('<LastName>', 'Patient last name', 2),
    ('<FirstLastName>', 'Patient first and last name', 3),
    ('<TitleLastName>', 'Patient title and last name', 4),
    ('<Address>', 'Patient street address', 5),
    ('<CityStateZip>', 'Patient city, state and zip', 6),
    ('<DOB>', 'Patient date of birth', 7),
    ('<AccidentDate>', 'Accident date of the current case', 8),
    ('<He/She>', 'He/She', 9),
    ('<His/Her>', 'His/Her', 11),
    ('<him/her>', 'him/her', 13),
    ('<DoctorName>', 'Treating doctor name and credentials', 14),
    ('<OfficeName>', 'Office name', 15),
    ('<CurrentDate>', 'Date the letter is printed', 16);

-- Diagnosis categories, codes and the mapping between them (ClinicalDecisionsEdit code search).
INSERT INTO categories (category_id, description, cat_type, sequence_no) VALUES
    (1, 'Cervical', 'Diagnosis', 1),
    (2, 'Thoracic', 'Diagnosis', 2),
    (3, 'Lumbar', 'Diagnosis', 3),
    (4, 'Extremities', 'Diagnosis', 4),
    (5, 'Headache', 'Diagnosis', 5);

INSERT INTO diagnostic_codes (diagnostic_id, code, description, category, status, external_diagnostic_id) VALUES
    (1, 'M54.2', 'Cervicalgia', 'ICD-10', 'Active', NULL),
    (2, 'M99.01', 'Segmental and somatic dysfunction of cervical region', 'ICD-10', 'Active', NULL),
    (3, 'S13.4XXA', 'Sprain of ligaments of cervical spine, initial encounter', 'ICD-10', 'Active', NULL),
    (4, 'M54.6', 'Pain in thoracic spine', 'ICD-10', 'Active', NULL),
    (5, 'M99.02', 'Segmental and somatic dysfunction of thoracic region', 'ICD-10', 'Active', NULL),
    (6, 'M54.50', 'Low back pain, unspecified', 'ICD-10', 'Active', NULL),
    (7, 'M99.03', 'Segmental and somatic dysfunction of lumbar region', 'ICD-10', 'Active', NULL),
    (8, 'M54.16', 'Radiculopathy, lumbar region', 'ICD-10', 'Active', NULL),
    (9, 'S33.5XXA', 'Sprain of ligaments of lumbar spine, initial encounter', 'ICD-10', 'Active', NULL),
    (10, 'M25.511', 'Pain in right shoulder', 'ICD-10', 'Active', NULL),
    (11, 'M25.512', 'Pain in left shoulder', 'ICD-10', 'Active', NULL),
    (12, 'M25.561', 'Pain in right knee', 'ICD-10', 'Active', NULL),
    (13, 'M25.562', 'Pain in left knee', 'ICD-10', 'Active', NULL),
    (14, 'G44.209', 'Tension-type headache, unspecified, not intractable', 'ICD-10', 'Active', NULL),
    (15, 'G43.909', 'Migraine, unspecified, not intractable, without status migrainosus', 'ICD-10', 'Active', NULL),
    (16, '847.0', 'Sprain of neck', 'ICD-9', 'InActive', NULL);

INSERT INTO categories_mapping (category_id, mapped_id, cat_type, sequence_no) VALUES
    (1, 1, 'Diagnosis', 1),
    (1, 2, 'Diagnosis', 2),
    (1, 3, 'Diagnosis', 3),
    (2, 4, 'Diagnosis', 1),
    (2, 5, 'Diagnosis', 2),
    (3, 6, 'Diagnosis', 1),
    (3, 7, 'Diagnosis', 2),
    (3, 8, 'Diagnosis', 3),
    (3, 9, 'Diagnosis', 4),
    (4, 10, 'Diagnosis', 1),
    (4, 11, 'Diagnosis', 2),
    (4, 12, 'Diagnosis', 3),
    (4, 13, 'Diagnosis', 4),
    (5, 14, 'Diagnosis', 1),
    (5, 15, 'Diagnosis', 2);

-- Treatments and their categories (PlanEdit: ids 1, 2, 3 match the Adjustments, Adjunctive and
-- Rehab filters).
INSERT INTO treatment_categories (treatment_cat_id, description) VALUES
    (1, 'Adjustments'),
    (2, 'Adjunctive Therapy'),
    (3, 'Rehab');

INSERT INTO treatments (treatment_id, description, treatment_cat_id, freq_count, freq_time, freq_duration, sequence_no, purpose, auto_purpose, status) VALUES
    (1, 'Spinal Manipulation 1-2 Regions', 1, '3', NULL, '4', 1, 'To restore joint mobility and reduce pain.', 'Y', 'Active'),
    (2, 'Spinal Manipulation 3-4 Regions', 1, '3', NULL, '4', 2, 'To restore joint mobility and reduce pain.', 'Y', 'Active'),
    (3, 'Extraspinal Manipulation', 1, '2', NULL, '4', 3, 'To restore extremity joint motion.', 'N', 'Active'),
    (4, 'Electrical Stimulation', 2, '3', '15', '4', 4, 'To reduce pain and muscle spasm.', 'Y', 'Active'),
    (5, 'Ultrasound', 2, '3', '8', '4', 5, 'To reduce inflammation.', 'Y', 'Active'),
    (6, 'Hot/Cold Packs', 2, '3', '15', '4', 6, NULL, 'N', 'Active'),
    (7, 'Mechanical Traction', 2, '2', '15', '4', 7, 'To decompress the spine.', 'N', 'Active'),
    (8, 'Therapeutic Exercise', 3, '2', '15', '6', 8, 'To improve strength and flexibility.', 'Y', 'Active'),
    (9, 'Neuromuscular Re-education', 3, '2', '15', '6', 9, 'To improve balance and coordination.', 'N', 'Active'),
    (10, 'Massage Therapy', 2, '1', '30', '4', 10, NULL, 'N', 'InActive');

-- Treatment areas for the exercise protocols (ExerciseAreas).
INSERT INTO treatment_area_categories (treatment_area_cat_id) VALUES
    (1),
    (2);

INSERT INTO treatment_area (treatment_area_id, area, treatment_area_cat_id, seq_no, seq_no_activity) VALUES
    (1, 'Cervical', 1, 1, 1),
    (2, 'Thoracic', 1, 2, 2),
    (3, 'Lumbar', 1, 3, 3),
    (4, 'Shoulder', 2, 1, 4),
    (5, 'Elbow', 2, 2, 5),
    (6, 'Wrist/Hand', 2, 3, 6),
    (7, 'Hip', 2, 4, 7),
    (8, 'Knee', 2, 5, 8),
    (9, 'Ankle/Foot', 2, 6, 9);

-- Orthopedic areas and tests (ViewTests, EditTests).
INSERT INTO ortho_areas (ortho_area_id, description) VALUES
    (1, 'Cervical'),
    (2, 'Thoracic'),
    (3, 'Lumbar'),
    (4, 'Shoulder'),
    (5, 'Elbow'),
    (6, 'Wrist/Hand'),
    (7, 'Hip'),
    (8, 'Knee'),
    (9, 'Ankle/Foot');

INSERT INTO ortho_areas_tests (ortho_area_test_id, ortho_area_id, sequence_no, description, status) VALUES
    (1, 1, 1, 'Foraminal Compression', 'Active'),
    (2, 1, 2, 'Cervical Distraction', 'Active'),
    (3, 1, 3, 'Shoulder Depression', 'Active'),
    (4, 1, 4, 'Spurling Test', 'Active'),
    (5, 2, 1, 'Soto-Hall Test', 'Active'),
    (6, 2, 2, 'Adams Forward Bend', 'Active'),
    (7, 3, 1, 'Straight Leg Raise', 'Active'),
    (8, 3, 2, 'Kemp Test', 'Active'),
    (9, 3, 3, 'Braggard Test', 'Active'),
    (10, 3, 4, 'Yeoman Test', 'InActive'),
    (11, 4, 1, 'Apley Scratch Test', 'Active'),
    (12, 4, 2, 'Drop Arm Test', 'Active'),
    (13, 4, 3, 'Speed Test', 'Active'),
    (14, 5, 1, 'Cozen Test', 'Active'),
    (15, 5, 2, 'Mill Test', 'Active'),
    (16, 6, 1, 'Phalen Test', 'Active'),
    (17, 6, 2, 'Tinel Sign', 'Active'),
    (18, 7, 1, 'Patrick FABERE Test', 'Active'),
    (19, 7, 2, 'Thomas Test', 'Active'),
    (20, 8, 1, 'McMurray Test', 'Active'),
    (21, 8, 2, 'Anterior Drawer Test', 'Active'),
    (22, 9, 1, 'Ankle Anterior Drawer', 'Active'),
    (23, 9, 2, 'Thompson Test', 'Active');

-- Image disciplines (image_id 1 = Chiropractic), their built-in areas (positive ids) and option types.
INSERT INTO image_discipline (image_id, description, image_file_name) VALUES
    (1, 'Chiropractic', 'chiropractic.jpg'),
    (2, 'Physical Therapy', 'physical_therapy.jpg'),
    (3, 'Massage Therapy', 'massage_therapy.jpg');

INSERT INTO image_areas (image_id, image_areas_id, description, coordinates, selected_color, tooltip_text, status, body_side) VALUES
    (1, 1, 'Head', '140,10,180,10,180,55,140,55', -1, 'Head', 'Active', 'Center'),
    (1, 2, 'Neck', '145,55,175,55,175,75,145,75', -1, 'Neck', 'Active', 'Center'),
    (1, 3, 'Upper Back', '125,75,195,75,195,120,125,120', -1, 'Upper Back', 'Active', 'Center'),
    (1, 4, 'Mid Back', '125,120,195,120,195,165,125,165', -1, 'Mid Back', 'Active', 'Center'),
    (1, 5, 'Low Back', '125,165,195,165,195,210,125,210', -1, 'Low Back', 'Active', 'Center'),
    (1, 6, 'Left Shoulder', '95,75,125,75,125,100,95,100', -1, 'Left Shoulder', 'Active', 'Left'),
    (1, 7, 'Right Shoulder', '195,75,225,75,225,100,195,100', -1, 'Right Shoulder', 'Active', 'Right'),
    (1, 8, 'Left Hip', '120,210,160,210,160,240,120,240', -1, 'Left Hip', 'Active', 'Left'),
    (1, 9, 'Right Hip', '160,210,200,210,200,240,160,240', -1, 'Right Hip', 'Active', 'Right'),
    (1, 10, 'Left Knee', '120,300,155,300,155,330,120,330', -1, 'Left Knee', 'Active', 'Left'),
    (1, 11, 'Right Knee', '165,300,200,300,200,330,165,330', -1, 'Right Knee', 'Active', 'Right'),
    (2, 1, 'Shoulder', '95,75,225,75,225,100,95,100', -1, 'Shoulder', 'Active', 'Center'),
    (2, 2, 'Knee', '120,300,200,300,200,330,120,330', -1, 'Knee', 'Active', 'Center'),
    (3, 1, 'Back', '125,75,195,75,195,210,125,210', -1, 'Back', 'Active', 'Center');

INSERT INTO image_option_types (option_type_id, option_type, description, print_desc1, print_desc2, print_desc3) VALUES
    (1, 'Site', 'Left', 'left', 'on the left', 'left-sided'),
    (2, 'Site', 'Right', 'right', 'on the right', 'right-sided'),
    (3, 'Site', 'Bilateral', 'bilateral', 'on both sides', 'bilateral'),
    (4, 'Symptom', 'Pain', 'pain', 'painful', 'pain'),
    (5, 'Symptom', 'Stiffness', 'stiffness', 'stiff', 'stiffness'),
    (6, 'Symptom', 'Numbness', 'numbness', 'numb', 'numbness'),
    (7, 'Quality', 'Sharp', 'sharp', 'sharp in nature', 'sharp'),
    (8, 'Quality', 'Dull', 'dull', 'dull in nature', 'dull'),
    (9, 'Quality', 'Burning', 'burning', 'burning in nature', 'burning'),
    (10, 'Severity', 'Mild', 'mild', 'mild in severity', 'mild'),
    (11, 'Severity', 'Moderate', 'moderate', 'moderate in severity', 'moderate'),
    (12, 'Severity', 'Severe', 'severe', 'severe in severity', 'severe'),
    (13, 'Frequency', 'Occasional', 'occasional', 'occurring occasionally', 'occasional'),
    (14, 'Frequency', 'Frequent', 'frequent', 'occurring frequently', 'frequent'),
    (15, 'Frequency', 'Constant', 'constant', 'occurring constantly', 'constant'),
    (16, 'Radiation', 'Radiating', 'radiating', 'radiating to the extremity', 'radiating'),
    (17, 'Radiation', 'Non-radiating', 'non-radiating', 'without radiation', 'non-radiating');

-- Daily-living assessment areas in the base language (DailyLivingTranslations lists these and
-- opens DailyLivingEdit to translate them). statement_1 names the area in the list.
INSERT INTO daily_living_text (dla_id, language_id, screen_id, statement_1, statement_2, statement_3, statement_4, statement_5, statement_6) VALUES
    (1, 1, 162, 'Sitting: I can sit as long as I like.', 'I can sit as long as I like in my own chair only.', 'Pain keeps me from sitting more than 1 hour.', 'Pain keeps me from sitting more than 30 minutes.', 'Pain keeps me from sitting more than 10 minutes.', 'Pain keeps me from sitting at all.'),
    (2, 1, 162, 'Standing: I can stand as long as I like.', 'I can stand as long as I like, but it increases my pain.', 'Pain keeps me from standing more than 1 hour.', 'Pain keeps me from standing more than 30 minutes.', 'Pain keeps me from standing more than 10 minutes.', 'Pain keeps me from standing at all.'),
    (3, 1, 162, 'Walking: Pain does not limit how far I walk.', 'Pain keeps me from walking more than 1 mile.', 'Pain keeps me from walking more than a few blocks.', 'Pain keeps me from walking more than one block.', 'I can only walk with a cane or crutches.', 'I stay in bed most of the time.'),
    (4, 1, 162, 'Sleeping: My sleep is never disturbed by pain.', 'My sleep is occasionally disturbed by pain.', 'Because of pain I sleep less than 6 hours.', 'Because of pain I sleep less than 4 hours.', 'Because of pain I sleep less than 2 hours.', 'Pain keeps me from sleeping at all.');

-- Note types (NoteType lists screen_part_id 0 and ids from 100 up).
INSERT INTO screen_part (screen_part_id, description, status) VALUES
    (0, 'Daily Note', 'Active'),
    (100, 'Re-Examination', 'Active'),
    (101, 'Progress Note', 'Active'),
    (102, 'Discharge Summary', 'InActive');

-- Education ids 0 and 1 are reserved (hidden from the list), so new keys start above 1.
INSERT INTO key_increment (table_name, column_name, last_key) VALUES
    ('education', 'education_id', 1);

-- Combo lists (swComboBox.ZComboBoxId). Id 36 is the language table and has no rows here.
-- -11 status
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-11, 'Active', 'Active', 1),
    (-11, 'InActive', 'InActive', 2);

-- -35 alert occurs (alert_types.occurs, with counter and counter_multiple)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-35, 'Once', 'Once', 1),
    (-35, 'Every Visit', 'Every Visit', 2),
    (-35, 'Every X Visits', 'Every X Visits', 3),
    (-35, 'Specific Visits', 'Specific Visits', 4);

-- -43 reminder frequency period (clinical_decisions.freq_period, 8 characters)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-43, 'Days', 'Days', 1),
    (-43, 'Weeks', 'Weeks', 2),
    (-43, 'Months', 'Months', 3),
    (-43, 'Years', 'Years', 4);

-- -46 age condition (clinical_decisions.age_condition, the designer items)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-46, 'Between', 'Between', 1),
    (-46, 'Greater than or equal to', 'Greater than or equal to', 2),
    (-46, 'Less than or equal to', 'Less than or equal to', 3),
    (-46, 'Equal to', 'Equal to', 4);

-- -9 race (clinical_decisions.race). The lab operator combo shares the id but is never loaded
-- from the list: it keeps its own designer items.
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-9, 'American Indian or Alaska Native', 'American Indian or Alaska Native', 1),
    (-9, 'Asian', 'Asian', 2),
    (-9, 'Black or African American', 'Black or African American', 3),
    (-9, 'Native Hawaiian or Other Pacific Islander', 'Native Hawaiian or Other Pacific Islander', 4),
    (-9, 'White', 'White', 5),
    (-9, 'Other Race', 'Other Race', 6),
    (-9, 'Declined to Specify', 'Declined to Specify', 7);

-- 35 ethnicity (clinical_decisions.ethnicity_id)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (35, '1', 'Hispanic or Latino', 1),
    (35, '2', 'Not Hispanic or Latino', 2),
    (35, '3', 'Declined to Specify', 3);

-- 32 medications (text copied into clinical_decisions_medications.medication)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (32, '1', 'Ibuprofen 800 mg tablet', 1),
    (32, '2', 'Naproxen 500 mg tablet', 2),
    (32, '3', 'Cyclobenzaprine 10 mg tablet', 3),
    (32, '4', 'Acetaminophen 500 mg tablet', 4),
    (32, '5', 'Meloxicam 15 mg tablet', 5),
    (32, '6', 'Warfarin 5 mg tablet', 6);

-- 33 laboratory test names (text copied into clinical_decisions_laboratory.test_name)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (33, '1', 'Hemoglobin A1c', 1),
    (33, '2', 'Fasting Glucose', 2),
    (33, '3', 'Total Cholesterol', 3),
    (33, '4', 'LDL Cholesterol', 4),
    (33, '5', 'HDL Cholesterol', 5),
    (33, '6', 'Triglycerides', 6),
    (33, '7', 'Vitamin D, 25-Hydroxy', 7),
    (33, '8', 'TSH', 8);

-- 43 allergy categories (text copied into clinical_decisions_allergy.medication)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (43, '1', 'Penicillins', 1),
    (43, '2', 'Cephalosporins', 2),
    (43, '3', 'Sulfonamides', 3),
    (43, '4', 'NSAIDs', 4),
    (43, '5', 'Opioids', 5),
    (43, '6', 'Latex', 6),
    (43, '7', 'Iodine and Contrast Media', 7);

-- -33 print-in section of daily-note buttons, -39 of exam buttons (custom_screens.category)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-33, 'Subjective', 'Subjective', 1),
    (-33, 'Objective', 'Objective', 2),
    (-33, 'Assessment', 'Assessment', 3),
    (-33, 'Plan', 'Plan', 4);

INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-39, 'History', 'History', 1),
    (-39, 'Review of Systems', 'Review of Systems', 2),
    (-39, 'Examination', 'Examination', 3),
    (-39, 'Diagnosis', 'Diagnosis', 4),
    (-39, 'Treatment Plan', 'Treatment Plan', 5);

-- -42 exercise units (exercises.units, free text also allowed)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-42, 'Repetitions', 'Repetitions', 1),
    (-42, 'Sets', 'Sets', 2),
    (-42, 'Seconds', 'Seconds', 3),
    (-42, 'Minutes', 'Minutes', 4),
    (-42, 'Pounds', 'Pounds', 5);

-- -22 image option types (image_option_types.option_type, image_areas_options.option_type)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-22, 'Site', 'Site', 1),
    (-22, 'Symptom', 'Symptom', 2),
    (-22, 'Quality', 'Quality', 3),
    (-22, 'Severity', 'Severity', 4),
    (-22, 'Frequency', 'Frequency', 5),
    (-22, 'Radiation', 'Radiation', 6);

-- -70 meaningful use stage (mu_setup.MUStage)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-70, 'Stage 1', 'Stage 1', 1),
    (-70, 'Stage 2', 'Stage 2', 2),
    (-70, 'Stage 3', 'Stage 3', 3);

-- -16 plan frequency modifier (plan_treatments.freq: Every is joined to a unit, the others stand alone)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (-16, 'Every', 'Every', 1),
    (-16, 'as needed', 'as needed', 2),
    (-16, 'on a PRN basis', 'on a PRN basis', 3);

-- 88 label types (label_options.label_id)
INSERT INTO combo_lists (combo_box_id, item_value, item_text, seq_no) VALUES
    (88, '1', 'Patient Label', 1),
    (88, '2', 'Mailing Label', 2),
    (88, '3', 'Chart Label', 3);
