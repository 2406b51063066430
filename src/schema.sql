-- modulMaintenance database schema. Load into an empty database with: psql -v ON_ERROR_STOP=1 -f schema.sql

-- Rights (kode1 = login role, kode2 = "modulMaintenance.<FormName>"), reprint key, report layouts
CREATE SEQUENCE id_seq;
CREATE TABLE s_ja (kode1 text NOT NULL, kode2 text NOT NULL, view1 boolean NOT NULL DEFAULT false, simpan boolean NOT NULL DEFAULT false,
  edit boolean NOT NULL DEFAULT false, ubah boolean NOT NULL DEFAULT false, hapus boolean NOT NULL DEFAULT false, PRIMARY KEY (kode1, kode2));
CREATE TABLE pass (nama text PRIMARY KEY, pass text NOT NULL);
CREATE TABLE custom_laporan (id text PRIMARY KEY DEFAULT nextval('id_seq')::text, reff_table text, keterangan text,
  asli boolean NOT NULL DEFAULT false, utama boolean NOT NULL DEFAULT false, design text, q text);

-- Code tables (kode, keterangan)
CREATE TABLE region (kode text PRIMARY KEY, keterangan text);
CREATE TABLE warehouse (kode text PRIMARY KEY, keterangan text);
CREATE TABLE eq_district (kode text PRIMARY KEY, keterangan text);
CREATE TABLE eq_status (kode text PRIMARY KEY, keterangan text, icon bytea);
CREATE TABLE eq_custodian (kode text PRIMARY KEY, keterangan text);
CREATE TABLE eq_warranty (kode text PRIMARY KEY, keterangan text);
CREATE TABLE eq_location (kode text PRIMARY KEY, keterangan text);
CREATE TABLE eq_type (kode text PRIMARY KEY, keterangan text);
CREATE TABLE eq_class (kode text PRIMARY KEY, keterangan text, plant_number text NOT NULL DEFAULT '');
CREATE TABLE egi_level (kode text PRIMARY KEY, keterangan text);
CREATE TABLE egi_component (kode text PRIMARY KEY, keterangan text);
CREATE TABLE egi_modifier (kode text PRIMARY KEY, keterangan text);
CREATE TABLE apl_level (kode text PRIMARY KEY, keterangan text);
CREATE TABLE request_type (kode text PRIMARY KEY, keterangan text);
CREATE TABLE maintenance_type (kode text PRIMARY KEY, keterangan text);
CREATE TABLE wr_class (kode text PRIMARY KEY, keterangan text);
CREATE TABLE priority (kode text PRIMARY KEY, keterangan text);
CREATE TABLE work_group_location (kode text PRIMARY KEY, keterangan text);
CREATE TABLE printer (kode text PRIMARY KEY, keterangan text);
CREATE TABLE job_desc_code (kode text PRIMARY KEY, keterangan text);
CREATE TABLE completion_instruction (kode text PRIMARY KEY, keterangan text);
CREATE TABLE work_activity_class (kode text PRIMARY KEY, keterangan text);
CREATE TABLE safety_instruction (kode text PRIMARY KEY, keterangan text);
CREATE TABLE completion_text_code (kode text PRIMARY KEY, keterangan text);
CREATE TABLE resource_class (kode text PRIMARY KEY, keterangan text);
CREATE TABLE resource_type (kode text PRIMARY KEY, keterangan text);
CREATE TABLE completion_code (kode text PRIMARY KEY, keterangan text);
CREATE TABLE duration_code (kode text PRIMARY KEY, keterangan text);
CREATE TABLE shift (kode text PRIMARY KEY, keterangan text);
CREATE TABLE satuan (satuan text PRIMARY KEY);

-- Items, suppliers and purchase orders
CREATE TABLE master_barang_jenis (kode0 text PRIMARY KEY, jenis text, kode_bon text NOT NULL DEFAULT '');
CREATE TABLE master_barang (kode_barang text PRIMARY KEY, nama_barang text, tipe text, stok_min integer NOT NULL DEFAULT 0,
  stok_max integer NOT NULL DEFAULT 0, kode_jenis text, satuan text, aktif boolean NOT NULL DEFAULT true, part_number text,
  mnemonic text, keterangan text, hpp numeric NOT NULL DEFAULT 0);
CREATE TABLE supplier (kodesup text PRIMARY KEY, nama text, alamat text, cp text, telp1 text, fax text, email text, keterangan text,
  npwp text, t_kontrak date, masa_berlaku_skb date, top integer NOT NULL DEFAULT 0, ppn boolean NOT NULL DEFAULT false,
  skb boolean NOT NULL DEFAULT false, aktif boolean NOT NULL DEFAULT true);
CREATE TABLE tujuan_kirim (tujuan_kirim text PRIMARY KEY);
CREATE TABLE mu (kode text PRIMARY KEY, keterangan text, mu text, is_default boolean NOT NULL DEFAULT false);
CREATE TABLE set_ppn (set_ppn numeric NOT NULL);
CREATE TABLE po_pembelian (no_po text PRIMARY KEY, tanggal date NOT NULL DEFAULT current_date, kodesup text, t_kirim date, eta date,
  pembayaran integer, tujuan text, ppn text, nb text, syarat_pembayaran text, subtotal numeric, total_ppn numeric, grandtotal numeric,
  total_disc numeric, set_ppn numeric, nilai_tukar numeric, mu text, ver_po boolean NOT NULL DEFAULT false, tgl_verify date,
  jam_verify time, nk_verify text);
CREATE TABLE detail_po (id text PRIMARY KEY, no_po text NOT NULL REFERENCES po_pembelian ON DELETE CASCADE, urut integer,
  kode_barang text, satuan text, jumlah numeric, harga numeric, disc numeric, id_bon text, nama_barang1 text, os_po numeric,
  close_po boolean NOT NULL DEFAULT false, tgl_close date, jam_close time, nk_close text);
CREATE TABLE po_pembelian_hist (no_po text REFERENCES po_pembelian ON DELETE CASCADE, keterangan text, alasan text, jumlah numeric,
  id_po text, tanggal date NOT NULL DEFAULT current_date, jam time NOT NULL DEFAULT localtime(0), nk text NOT NULL DEFAULT current_user);

-- Purchase requisitions (bon)
CREATE TABLE bon_permintaan (no_bon text PRIMARY KEY, tanggal date NOT NULL DEFAULT current_date, region text, district text,
  warehouse text, cetak integer NOT NULL DEFAULT 0, last_print_date date, last_print_time time, last_print_nk text,
  nk text NOT NULL DEFAULT current_user);
CREATE TABLE bon_permintaan_hist (no_bon text REFERENCES bon_permintaan ON DELETE CASCADE, keterangan text,
  tanggal date NOT NULL DEFAULT current_date, jam time NOT NULL DEFAULT localtime(0), nk text NOT NULL DEFAULT current_user);
CREATE TABLE detail_bon (id text PRIMARY KEY, no_bon text NOT NULL REFERENCES bon_permintaan ON DELETE CASCADE, kode_barang text,
  qty numeric, satuan text, est_tanggal date, soh numeric, available numeric, keterangan text);
CREATE TABLE detail_bon_app (id_bon text PRIMARY KEY REFERENCES detail_bon ON DELETE CASCADE, qty numeric, os_bon numeric,
  close boolean NOT NULL DEFAULT false, qty_close numeric NOT NULL DEFAULT 0, tgl_close date, jam_close time, nk_close text,
  tgl_app date NOT NULL DEFAULT current_date, jam_app time NOT NULL DEFAULT localtime(0), nk_app text NOT NULL DEFAULT current_user);
CREATE TABLE detail_bon_hist (id text PRIMARY KEY DEFAULT nextval('id_seq')::text, keterangan text, no_transaksi text,
  tanggal date NOT NULL DEFAULT current_date, jam timestamp(0) NOT NULL DEFAULT localtimestamp(0), nk text NOT NULL DEFAULT current_user);

-- Plant codes, plant numbering, classes (t1/t11..t120), productive units, equipment register
CREATE TABLE plant_code (kode text PRIMARY KEY, keterangan text);
CREATE TABLE plant_code1 (plant_code text NOT NULL REFERENCES plant_code ON UPDATE CASCADE ON DELETE CASCADE, keterangan text,
  kode text, PRIMARY KEY (plant_code, kode));
CREATE TABLE plant_number (kode_eq_class text PRIMARY KEY,
  lv1_name text NOT NULL DEFAULT '', lv2_name text NOT NULL DEFAULT '', lv3_name text NOT NULL DEFAULT '',
  lv4_name text NOT NULL DEFAULT '', lv5_name text NOT NULL DEFAULT '', lv6_name text NOT NULL DEFAULT '',
  lv1_size integer NOT NULL DEFAULT 0, lv2_size integer NOT NULL DEFAULT 0, lv3_size integer NOT NULL DEFAULT 0,
  lv4_size integer NOT NULL DEFAULT 0, lv5_size integer NOT NULL DEFAULT 0, lv6_size integer NOT NULL DEFAULT 0,
  lv1_mand boolean NOT NULL DEFAULT false, lv2_mand boolean NOT NULL DEFAULT false, lv3_mand boolean NOT NULL DEFAULT false,
  lv4_mand boolean NOT NULL DEFAULT false, lv5_mand boolean NOT NULL DEFAULT false, lv6_mand boolean NOT NULL DEFAULT false,
  lv1_valid boolean NOT NULL DEFAULT false, lv2_valid boolean NOT NULL DEFAULT false, lv3_valid boolean NOT NULL DEFAULT false,
  lv4_valid boolean NOT NULL DEFAULT false, lv5_valid boolean NOT NULL DEFAULT false, lv6_valid boolean NOT NULL DEFAULT false,
  lv1_table text, lv2_table text, lv3_table text, lv4_table text, lv5_table text, lv6_table text);
CREATE TABLE t1 (kode_eq_class text PRIMARY KEY, t11 text, t12 text, t13 text, t14 text, t15 text, t16 text, t17 text, t18 text,
  t19 text, t110 text, t111 text, t112 text, t113 text, t114 text, t115 text, t116 text, t117 text, t118 text, t119 text, t120 text);
CREATE TABLE t11 (kode_eq_class text, kode text, keterangan text, PRIMARY KEY (kode_eq_class, kode));
CREATE TABLE t12 (LIKE t11 INCLUDING ALL); CREATE TABLE t13 (LIKE t11 INCLUDING ALL); CREATE TABLE t14 (LIKE t11 INCLUDING ALL);
CREATE TABLE t15 (LIKE t11 INCLUDING ALL); CREATE TABLE t16 (LIKE t11 INCLUDING ALL); CREATE TABLE t17 (LIKE t11 INCLUDING ALL);
CREATE TABLE t18 (LIKE t11 INCLUDING ALL); CREATE TABLE t19 (LIKE t11 INCLUDING ALL); CREATE TABLE t110 (LIKE t11 INCLUDING ALL);
CREATE TABLE t111 (LIKE t11 INCLUDING ALL); CREATE TABLE t112 (LIKE t11 INCLUDING ALL); CREATE TABLE t113 (LIKE t11 INCLUDING ALL);
CREATE TABLE t114 (LIKE t11 INCLUDING ALL); CREATE TABLE t115 (LIKE t11 INCLUDING ALL); CREATE TABLE t116 (LIKE t11 INCLUDING ALL);
CREATE TABLE t117 (LIKE t11 INCLUDING ALL); CREATE TABLE t118 (LIKE t11 INCLUDING ALL); CREATE TABLE t119 (LIKE t11 INCLUDING ALL);
CREATE TABLE t120 (LIKE t11 INCLUDING ALL);
CREATE TABLE t2 (kode text PRIMARY KEY, type1 text);
CREATE TABLE t3 (kode text PRIMARY KEY, kode_eq_class text, table_reff text, nama_field text, tipe_data text);
CREATE TABLE t31 (kode text PRIMARY KEY, kode_t3 text, keterangan text);
CREATE TABLE eq_productive_unit (kode text PRIMARY KEY, kode_eq_class text, kode_pl1 text, kode_pl2 text, kode_pl3 text, kode_pl4 text,
  kode_pl5 text, kode_pl6 text, kode_status text, kode_district text, description text, plant_number text,
  a1 text, a2 text, a3 text, a4 text, a5 text, a6 text);
CREATE TABLE eq_productive_unit1 (kode text PRIMARY KEY REFERENCES eq_productive_unit ON DELETE CASCADE,
  parent text REFERENCES eq_productive_unit ON DELETE CASCADE);
CREATE TABLE eq_register (equipment_number text PRIMARY KEY, plant_number text, desc1 text, desc2 text, desc3 text, eq_class text,
  kode_plant1 text, kode_plant2 text, kode_plant3 text, kode_plant4 text, kode_plant5 text, kode_plant6 text, eq_status text,
  eq_productive_unit text, eq_custodian text, eq_warranty text, warranty_date date, warranty_value numeric NOT NULL DEFAULT 0,
  eq_type text, egi_level text, eq_location text, region text,
  t11 text, t12 text, t13 text, t14 text, t15 text, t16 text, t17 text, t18 text, t19 text, t110 text,
  t111 text, t112 text, t113 text, t114 text, t115 text, t116 text, t117 text, t118 text, t119 text, t120 text,
  a1 text, a2 text, a3 text, a4 text, a5 text, a6 text);
CREATE TABLE eq_register_alt_reff (equipment_number text NOT NULL REFERENCES eq_register ON DELETE CASCADE, t2 text, keterangan text);
CREATE TABLE eq_register_reff_code (equipment_number text NOT NULL REFERENCES eq_register ON DELETE CASCADE, t3 text, t31 text,
  isi_text text, isi_memo text, isi_numeric numeric, isi_date date, isi_time time, isi_boolean boolean);

-- EGI and APL (varchar where the recursive trees of EGILevel1/APLLevel1 need it)
CREATE TABLE egi_level1 (kode text PRIMARY KEY DEFAULT nextval('id_seq')::text, egi_level varchar, egi_component text,
  egi_modifier text, qty numeric, rotable text, statistic_value numeric, prefered_value text, kode_unik text, egi_statistic_type text);
CREATE TABLE apl_level1 (kode text PRIMARY KEY DEFAULT nextval('id_seq')::text, apl_level varchar, kode_barang text,
  qty_installted numeric, qty_required numeric, prefered_value text, kode_unik text, status text);

-- Job codes and risk classification (a1 captions, a11..a110 values)
CREATE TABLE job_code (kode text PRIMARY KEY, keterangan text);
CREATE TABLE job_code1 (job_code text NOT NULL REFERENCES job_code ON UPDATE CASCADE ON DELETE CASCADE, keterangan text,
  kode text, PRIMARY KEY (job_code, kode));
CREATE TABLE a1 (id text PRIMARY KEY, a11 text, a12 text, a13 text, a14 text, a15 text, a16 text, a17 text, a18 text, a19 text, a110 text);
CREATE TABLE a11 (kode text PRIMARY KEY, keterangan text);
CREATE TABLE a12 (LIKE a11 INCLUDING ALL); CREATE TABLE a13 (LIKE a11 INCLUDING ALL); CREATE TABLE a14 (LIKE a11 INCLUDING ALL);
CREATE TABLE a15 (LIKE a11 INCLUDING ALL); CREATE TABLE a16 (LIKE a11 INCLUDING ALL); CREATE TABLE a17 (LIKE a11 INCLUDING ALL);
CREATE TABLE a18 (LIKE a11 INCLUDING ALL); CREATE TABLE a19 (LIKE a11 INCLUDING ALL); CREATE TABLE a110 (LIKE a11 INCLUDING ALL);

-- Work groups
CREATE TABLE work_group (kode text PRIMARY KEY, keterangan text, work_planner_status text, work_group_location text, printer text,
  breakdown_allowance integer, assign_to_other integer, avaliability_calculation_type text, works_on_pub_hols text,
  hari1 text, hari2 text, hari3 text, hari4 text, hari5 text, hari6 text, hari7 text, effective_date date, start_date date,
  team_leader text);
CREATE TABLE work_group1 (id serial PRIMARY KEY, work_group text NOT NULL REFERENCES work_group ON DELETE CASCADE, employee text,
  start_date date);

-- Standard jobs
CREATE TABLE standart_job (kode text PRIMARY KEY, keterangan text, work_order_type text, maintenance_type text, work_group text,
  assigned_to text, originator_id text, priority text, egi_component text, egi_modifier text, eq_district text, extend_desc text,
  resource_hours numeric, status text NOT NULL DEFAULT 'INACTIVE', creation_by text NOT NULL DEFAULT current_user,
  creation_date date NOT NULL DEFAULT current_date, creation_time time NOT NULL DEFAULT localtime(0), modified_by text,
  modified_date date, modified_time time);
CREATE TABLE standart_job1 (id text PRIMARY KEY, standart_job text NOT NULL REFERENCES standart_job ON DELETE CASCADE, seq text,
  keterangan text, work_group text, assign_to_individual text, job_desc_code text, completion_instruction text,
  work_activity_class text, safety_instruction text, completion_text_code text, job_instruction text,
  estimated_duration_hour numeric DEFAULT 0);
CREATE TABLE standart_job1_eq (id text PRIMARY KEY DEFAULT nextval('id_seq')::text,
  standart_job1 text NOT NULL REFERENCES standart_job1 ON DELETE CASCADE, eq_type text, satuan text, qty numeric, rate numeric);
CREATE TABLE standart_job1_material (id text PRIMARY KEY, standart_job1 text NOT NULL REFERENCES standart_job1 ON DELETE CASCADE,
  kode_barang text, qty numeric);
CREATE TABLE standart_job1_resource (id text PRIMARY KEY DEFAULT nextval('id_seq')::text,
  standart_job1 text NOT NULL REFERENCES standart_job1 ON DELETE CASCADE, resource_class text, resource_type text,
  hours numeric, rate numeric);
CREATE TABLE standart_job_job_code (id text PRIMARY KEY, standart_job text NOT NULL REFERENCES standart_job ON DELETE CASCADE,
  job_code text, job_code1 text);
CREATE TABLE standart_job_reff_code (standart_job text NOT NULL REFERENCES standart_job ON DELETE CASCADE, t3 text, t31 text,
  isi_text text, isi_date date, isi_boolean boolean, isi_time time, isi_memo text, isi_numeric numeric);
CREATE TABLE standart_job_equipment (id text PRIMARY KEY DEFAULT nextval('id_seq')::text,
  standart_job text NOT NULL REFERENCES standart_job ON DELETE CASCADE, eq_register text, egi_level1 text);
CREATE TABLE standart_job_file (id text PRIMARY KEY DEFAULT nextval('id_seq')::text,
  standart_job text NOT NULL REFERENCES standart_job ON DELETE CASCADE, desc1 text, jenis text, file bytea,
  nama_user text NOT NULL DEFAULT current_user, tanggal date NOT NULL DEFAULT current_date, jam time NOT NULL DEFAULT localtime(0));

-- Maintenance schedule tasks and operating statistics
CREATE TABLE mst (id text PRIMARY KEY, equipment_number text, task_number integer, task_description text, work_group text,
  standart_job text, job_desc_code text, expired_date date, schedule_indicator text, statistic_type text,
  schedule_freq1 numeric, last_schedule_stat1 numeric);
CREATE TABLE egi_statistic (id text PRIMARY KEY, egi text, statistic_type text, di text, days_for_average integer, max_days integer,
  max_statistic numeric, primary_statistic boolean NOT NULL DEFAULT false);
CREATE TABLE operating_statistic (id text PRIMARY KEY, equipment_number text, statistic_type text, entry_date date, shift text,
  statistic_value numeric, cumulative_value numeric, meter_value numeric, entry_format text);

-- Work requests
CREATE TABLE work_request (work_request_id text PRIMARY KEY, desc1 text, desc2 text, desc3 text, employe text, wr_class text,
  eq_register text, region text, required_by_date date, required_by_time time, assiged_to text, work_group text, owner_id text,
  standart_job text, standart_job_district text, request_type text, priority text,
  a11 text, a12 text, a13 text, a14 text, a15 text, a16 text, a17 text, a18 text, a19 text, a110 text,
  raised_by_user text NOT NULL DEFAULT current_user, raised_date date NOT NULL DEFAULT current_date,
  raised_time time NOT NULL DEFAULT localtime(0), creation_by text NOT NULL DEFAULT current_user,
  creation_date date NOT NULL DEFAULT current_date, creation_time time NOT NULL DEFAULT localtime(0),
  last_modified_by text, last_modified_date date, last_modified_time time, closed_by text, closed_date date, closed_time time);
CREATE TABLE work_request_reff_code (work_request_id text NOT NULL REFERENCES work_request ON DELETE CASCADE, t3 text, t31 text,
  isi_text text, isi_date date, isi_boolean boolean, isi_time time, isi_memo text, isi_numeric numeric);
CREATE TABLE work_request_file (id serial PRIMARY KEY, work_request_id text REFERENCES work_request ON DELETE CASCADE, desc1 text,
  jenis text, file bytea, nama_user text NOT NULL DEFAULT current_user, tanggal date NOT NULL DEFAULT current_date,
  jam time NOT NULL DEFAULT localtime(0));

-- Work orders
CREATE TABLE wo (kode text PRIMARY KEY, keterangan text, equipment_number text, standart_job text, egi_component text,
  egi_modifier text, work_order_type text, maintenance_type text, work_group text, assigned_to text, related_work_order text,
  work_request_id text, originator text NOT NULL DEFAULT current_user, raised_date date NOT NULL DEFAULT current_date,
  raised_time time NOT NULL DEFAULT localtime(0), planner_priority text, originator_priority text, required_start_date date,
  required_start_time time, required_by_date date, required_by_time time, extend_desc text, maintenance_shedule_task text,
  mst_statistic text, current_statistic_value numeric, current_statistic_date date, kunci_mst text, next_sched_date date,
  freq numeric, completion_code text, completed_date date, completed_time time, completed_by text, close_date date,
  close_time time, close_by text, completion_comment text, modified_by text, modified_date date, modified_time time,
  creation_date date NOT NULL DEFAULT current_date, creation_time time NOT NULL DEFAULT localtime(0));
CREATE TABLE wo1 (id text PRIMARY KEY, wo text NOT NULL REFERENCES wo ON DELETE CASCADE, seq text, keterangan text, work_group text,
  assign_to_individual text, job_desc_code text, completion_instruction text, work_activity_class text, safety_instruction text,
  completion_text_code text, job_instruction text, task_notes text, completion_comments text, estimated_duration_hour numeric DEFAULT 0,
  completion_code text, completed_date date, completed_time time, completed_by text,
  creation_date date NOT NULL DEFAULT current_date, creation_time time NOT NULL DEFAULT localtime(0));
CREATE TABLE wo1_eq (id text PRIMARY KEY DEFAULT nextval('id_seq')::text, wo1 text NOT NULL REFERENCES wo1 ON DELETE CASCADE,
  eq_type text, satuan text, qty numeric, rate numeric);
CREATE TABLE wo1_material (id text PRIMARY KEY, wo1 text NOT NULL REFERENCES wo1 ON DELETE CASCADE, kode_barang text, qty numeric);
CREATE TABLE wo1_resource (id text PRIMARY KEY DEFAULT nextval('id_seq')::text, wo1 text NOT NULL REFERENCES wo1 ON DELETE CASCADE,
  resource_class text, resource_type text, hours numeric, rate numeric);
CREATE TABLE wo1_dispatch (id serial PRIMARY KEY, wo1 text NOT NULL REFERENCES wo1 ON DELETE CASCADE, assign_person text,
  plan_start_date date, plan_start_time time, plan_finish_date date, plan_finish_time time,
  act_start_date date, act_start_time time, act_finish_date date, act_finish_time time);
CREATE TABLE wo_duration (id serial PRIMARY KEY, wo text NOT NULL REFERENCES wo ON DELETE CASCADE, duration_code text,
  start_date date, start_time time, finish_date date, finish_time time);
CREATE TABLE wo_job_code (id text PRIMARY KEY, wo text NOT NULL REFERENCES wo ON DELETE CASCADE, job_code text, job_code1 text);
CREATE TABLE wo_reff_code (wo text NOT NULL REFERENCES wo ON DELETE CASCADE, t3 text, t31 text, isi_text text, isi_date date,
  isi_boolean boolean, isi_time time, isi_memo text, isi_numeric numeric);
CREATE TABLE wo_file (id text PRIMARY KEY DEFAULT nextval('id_seq')::text, wo text NOT NULL REFERENCES wo ON DELETE CASCADE,
  desc1 text, jenis text, file bytea, nama_user text NOT NULL DEFAULT current_user, tanggal date NOT NULL DEFAULT current_date,
  jam time NOT NULL DEFAULT localtime(0));

-- Materialized views (refreshed by SRev and MSTCariEQ before a search; read by v_eq_register)
CREATE MATERIALIZED VIEW mv_eq_colloquial AS
  SELECT r.equipment_number, string_agg(r.keterangan, '; ' ORDER BY r.keterangan) AS collo
  FROM eq_register_alt_reff r JOIN t2 ON t2.kode = r.t2 WHERE t2.type1 ILIKE 'colloquial%' GROUP BY r.equipment_number;
CREATE MATERIALIZED VIEW mv_eq_alt_reff AS
  SELECT r.equipment_number, string_agg(concat(t2.type1, ': ', r.keterangan), '; ' ORDER BY t2.type1, r.keterangan) AS alt_reff
  FROM eq_register_alt_reff r JOIN t2 ON t2.kode = r.t2 GROUP BY r.equipment_number;
CREATE MATERIALIZED VIEW mv_eq_reff_code AS
  SELECT v.equipment_number, string_agg(concat(t3.nama_field, ': ', COALESCE(t31.keterangan, v.isi_text, v.isi_memo,
    v.isi_numeric::text, v.isi_date::text, v.isi_time::text, v.isi_boolean::text)), '; ' ORDER BY t3.nama_field) AS reff_code
  FROM eq_register_reff_code v JOIN t3 ON t3.kode = v.t3 LEFT JOIN t31 ON t31.kode = v.t31 GROUP BY v.equipment_number;
-- They belong to eq_refresh, a role without login: grant it to each user of the program so that the user may refresh them
DO $$BEGIN IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'eq_refresh') THEN CREATE ROLE eq_refresh NOLOGIN; END IF; END$$;
GRANT SELECT ON eq_register_alt_reff, t2, eq_register_reff_code, t3, t31 TO eq_refresh;
ALTER MATERIALIZED VIEW mv_eq_colloquial OWNER TO eq_refresh;
ALTER MATERIALIZED VIEW mv_eq_alt_reff OWNER TO eq_refresh;
ALTER MATERIALIZED VIEW mv_eq_reff_code OWNER TO eq_refresh;

-- Views
CREATE VIEW v_master_barang AS
  SELECT b.kode_barang AS kode, b.nama_barang AS mb, b.kode_jenis, j.jenis, b.stok_min::numeric AS stok_min,
    b.stok_max::numeric AS stok_max, b.satuan, b.aktif AS status, b.part_number, b.mnemonic, b.keterangan,
    COALESCE(j.kode_bon, '') AS kode_bon, 0::numeric AS soh, 0::numeric AS available, b.tipe
  FROM master_barang b LEFT JOIN master_barang_jenis j ON j.kode0 = b.kode_jenis;

CREATE VIEW v_eq_register AS
  SELECT r.equipment_number, c.collo, k.keterangan AS eq_class, r.desc1, r.desc2, r.desc3, r.eq_class AS kode_eq_class,
    r.plant_number, r.kode_plant1, r.kode_plant2, r.kode_plant3, r.kode_plant4, r.kode_plant5, r.kode_plant6,
    s.keterangan AS eq_status, u.description AS eq_productive_unit, cu.keterangan AS eq_custodian, w.keterangan AS eq_warranty,
    r.eq_status AS kode_eq_status, r.eq_productive_unit AS kode_eq_productive_unit, r.eq_custodian AS kode_eq_custodian,
    r.eq_warranty AS kode_eq_warranty, r.warranty_date, r.warranty_value, ty.keterangan AS eq_type, g.keterangan AS egi_level,
    l.keterangan AS eq_location, d.keterangan AS eq_district, r.eq_type AS kode_eq_type, r.egi_level AS kode_egi_level,
    r.eq_location AS kode_eq_location, u.kode_district AS kode_eq_district,
    r.t11, r.t12, r.t13, r.t14, r.t15, r.t16, r.t17, r.t18, r.t19, r.t110,
    r.t111, r.t112, r.t113, r.t114, r.t115, r.t116, r.t117, r.t118, r.t119, r.t120, r.a1, r.a2, r.a3, r.a4, r.a5, r.a6,
    x11.keterangan AS isi_t11, x12.keterangan AS isi_t12, x13.keterangan AS isi_t13, x14.keterangan AS isi_t14,
    x15.keterangan AS isi_t15, x16.keterangan AS isi_t16, x17.keterangan AS isi_t17, x18.keterangan AS isi_t18,
    x19.keterangan AS isi_t19, x110.keterangan AS isi_t110, x111.keterangan AS isi_t111, x112.keterangan AS isi_t112,
    x113.keterangan AS isi_t113, x114.keterangan AS isi_t114, x115.keterangan AS isi_t115, x116.keterangan AS isi_t116,
    x117.keterangan AS isi_t117, x118.keterangan AS isi_t118, x119.keterangan AS isi_t119, x120.keterangan AS isi_t120,
    ar.alt_reff, rc.reff_code, r.region, rg.keterangan AS region_name
  FROM eq_register r
    LEFT JOIN eq_class k ON k.kode = r.eq_class
    LEFT JOIN eq_status s ON s.kode = r.eq_status
    LEFT JOIN eq_productive_unit u ON u.kode = r.eq_productive_unit
    LEFT JOIN eq_district d ON d.kode = u.kode_district
    LEFT JOIN eq_custodian cu ON cu.kode = r.eq_custodian
    LEFT JOIN eq_warranty w ON w.kode = r.eq_warranty
    LEFT JOIN eq_type ty ON ty.kode = r.eq_type
    LEFT JOIN egi_level g ON g.kode = r.egi_level
    LEFT JOIN eq_location l ON l.kode = r.eq_location
    LEFT JOIN region rg ON rg.kode = r.region
    LEFT JOIN mv_eq_colloquial c ON c.equipment_number = r.equipment_number
    LEFT JOIN mv_eq_alt_reff ar ON ar.equipment_number = r.equipment_number
    LEFT JOIN mv_eq_reff_code rc ON rc.equipment_number = r.equipment_number
    LEFT JOIN t11 x11 ON x11.kode_eq_class = r.eq_class AND x11.kode = r.t11
    LEFT JOIN t12 x12 ON x12.kode_eq_class = r.eq_class AND x12.kode = r.t12
    LEFT JOIN t13 x13 ON x13.kode_eq_class = r.eq_class AND x13.kode = r.t13
    LEFT JOIN t14 x14 ON x14.kode_eq_class = r.eq_class AND x14.kode = r.t14
    LEFT JOIN t15 x15 ON x15.kode_eq_class = r.eq_class AND x15.kode = r.t15
    LEFT JOIN t16 x16 ON x16.kode_eq_class = r.eq_class AND x16.kode = r.t16
    LEFT JOIN t17 x17 ON x17.kode_eq_class = r.eq_class AND x17.kode = r.t17
    LEFT JOIN t18 x18 ON x18.kode_eq_class = r.eq_class AND x18.kode = r.t18
    LEFT JOIN t19 x19 ON x19.kode_eq_class = r.eq_class AND x19.kode = r.t19
    LEFT JOIN t110 x110 ON x110.kode_eq_class = r.eq_class AND x110.kode = r.t110
    LEFT JOIN t111 x111 ON x111.kode_eq_class = r.eq_class AND x111.kode = r.t111
    LEFT JOIN t112 x112 ON x112.kode_eq_class = r.eq_class AND x112.kode = r.t112
    LEFT JOIN t113 x113 ON x113.kode_eq_class = r.eq_class AND x113.kode = r.t113
    LEFT JOIN t114 x114 ON x114.kode_eq_class = r.eq_class AND x114.kode = r.t114
    LEFT JOIN t115 x115 ON x115.kode_eq_class = r.eq_class AND x115.kode = r.t115
    LEFT JOIN t116 x116 ON x116.kode_eq_class = r.eq_class AND x116.kode = r.t116
    LEFT JOIN t117 x117 ON x117.kode_eq_class = r.eq_class AND x117.kode = r.t117
    LEFT JOIN t118 x118 ON x118.kode_eq_class = r.eq_class AND x118.kode = r.t118
    LEFT JOIN t119 x119 ON x119.kode_eq_class = r.eq_class AND x119.kode = r.t119
    LEFT JOIN t120 x120 ON x120.kode_eq_class = r.eq_class AND x120.kode = r.t120;

CREATE VIEW v_plant_number AS
  SELECT p.kode_eq_class, l.level1, l.plan_name, l.size1, l.mand, l.valid1, l.plant_code
  FROM plant_number p CROSS JOIN LATERAL (VALUES
    (1, p.lv1_name, p.lv1_size, p.lv1_mand, p.lv1_valid, p.lv1_table), (2, p.lv2_name, p.lv2_size, p.lv2_mand, p.lv2_valid, p.lv2_table),
    (3, p.lv3_name, p.lv3_size, p.lv3_mand, p.lv3_valid, p.lv3_table), (4, p.lv4_name, p.lv4_size, p.lv4_mand, p.lv4_valid, p.lv4_table),
    (5, p.lv5_name, p.lv5_size, p.lv5_mand, p.lv5_valid, p.lv5_table), (6, p.lv6_name, p.lv6_size, p.lv6_mand, p.lv6_valid, p.lv6_table)
  ) AS l (level1, plan_name, size1, mand, valid1, plant_code);

CREATE VIEW v_apl AS
  SELECT a.kode, l.keterangan, lpad((row_number() OVER (PARTITION BY a.apl_level ORDER BY a.kode))::text, 3, '0') AS seq,
    g.kode AS egi, g.keterangan AS egi_name, NULL::text AS component, NULL::text AS component_name, NULL::text AS modifier,
    NULL::text AS modifier_name, a.kode_barang, b.nama_barang, a.status = 'Active' AS status, b.part_number, b.mnemonic, b.satuan,
    COALESCE(a.qty_installted, 0) AS qty, a.apl_level::text AS apl_level
  FROM apl_level1 a LEFT JOIN apl_level l ON l.kode = a.apl_level LEFT JOIN egi_level g ON g.kode = a.apl_level
    LEFT JOIN master_barang b ON b.kode_barang = a.kode_barang;

CREATE VIEW v_work_group AS
  SELECT g.kode AS work_group_code, g.keterangan AS work_group_name, g.work_planner_status,
    g.work_group_location AS work_group_location_id, l.keterangan AS work_group_location, g.printer AS printer_id,
    p.keterangan AS printer, g.breakdown_allowance, g.assign_to_other, g.avaliability_calculation_type, g.works_on_pub_hols,
    g.hari1, g.hari2, g.hari3, g.hari4, g.hari5, g.hari6, g.hari7, g.effective_date, g.start_date,
    g.team_leader AS team_leader_code, c.keterangan AS team_leader_name
  FROM work_group g LEFT JOIN work_group_location l ON l.kode = g.work_group_location LEFT JOIN printer p ON p.kode = g.printer
    LEFT JOIN eq_custodian c ON c.kode = g.team_leader;

CREATE VIEW v_standart_job AS
  SELECT j.kode, j.keterangan, j.status, j.work_order_type, rt.keterangan AS work_order_type_ket, j.maintenance_type,
    mt.keterangan AS maintenance_type_ket, j.work_group, wg.keterangan AS work_group_ket, j.assigned_to,
    a.keterangan AS assigned_to_ket, j.originator_id, o.keterangan AS originator_id_ket, j.priority, p.keterangan AS priority_ket,
    j.egi_component, c.keterangan AS egi_component_ket, j.egi_modifier, m.keterangan AS egi_modifier_ket,
    j.eq_district AS district, d.keterangan AS district_ket, j.extend_desc, j.resource_hours, j.creation_by, j.creation_date,
    j.creation_time, j.modified_by, j.modified_date, j.modified_time
  FROM standart_job j LEFT JOIN request_type rt ON rt.kode = j.work_order_type LEFT JOIN maintenance_type mt ON mt.kode = j.maintenance_type
    LEFT JOIN work_group wg ON wg.kode = j.work_group LEFT JOIN eq_custodian a ON a.kode = j.assigned_to
    LEFT JOIN eq_custodian o ON o.kode = j.originator_id LEFT JOIN priority p ON p.kode = j.priority
    LEFT JOIN egi_component c ON c.kode = j.egi_component LEFT JOIN egi_modifier m ON m.kode = j.egi_modifier
    LEFT JOIN eq_district d ON d.kode = j.eq_district;

CREATE VIEW v_standart_job1 AS
  SELECT t.id, t.standart_job, t.seq, t.keterangan, t.work_group, wg.keterangan AS work_group_ket, t.assign_to_individual,
    c.keterangan AS assign_to_individual_ket, t.job_desc_code, jd.keterangan AS job_desc_code_ket, t.completion_instruction,
    ci.keterangan AS completion_instruction_ket, t.work_activity_class, wa.keterangan AS work_activity_class_ket,
    t.safety_instruction, si.keterangan AS safety_instruction_ket, t.completion_text_code, ct.keterangan AS completion_text_code_ket,
    t.job_instruction, t.estimated_duration_hour
  FROM standart_job1 t LEFT JOIN work_group wg ON wg.kode = t.work_group LEFT JOIN eq_custodian c ON c.kode = t.assign_to_individual
    LEFT JOIN job_desc_code jd ON jd.kode = t.job_desc_code LEFT JOIN completion_instruction ci ON ci.kode = t.completion_instruction
    LEFT JOIN work_activity_class wa ON wa.kode = t.work_activity_class LEFT JOIN safety_instruction si ON si.kode = t.safety_instruction
    LEFT JOIN completion_text_code ct ON ct.kode = t.completion_text_code;

CREATE VIEW v_operation_statistic AS
  SELECT o.id, o.equipment_number, o.statistic_type, o.entry_date, o.shift, s.keterangan AS nama_shift, o.statistic_value,
    o.cumulative_value, o.meter_value, o.entry_format
  FROM operating_statistic o LEFT JOIN shift s ON s.kode = o.shift;

-- latest entry per equipment and statistic type; avg_value = daily average over the profile's days_for_average
CREATE VIEW v_last_s AS
  SELECT DISTINCT ON (o.equipment_number, o.statistic_type) o.equipment_number, o.statistic_type, o.entry_date, o.cumulative_value,
    (SELECT sum(x.statistic_value) FROM operating_statistic x WHERE x.equipment_number = o.equipment_number
       AND x.statistic_type = o.statistic_type AND x.entry_date > o.entry_date - s.days_for_average) / NULLIF(s.days_for_average, 0) AS avg_value
  FROM operating_statistic o LEFT JOIN eq_register e ON e.equipment_number = o.equipment_number
    LEFT JOIN egi_statistic s ON s.egi = e.egi_level AND s.statistic_type = o.statistic_type
  ORDER BY o.equipment_number, o.statistic_type, o.entry_date DESC, o.shift DESC;

CREATE VIEW v_mst AS
  SELECT m.id, m.equipment_number, COALESCE(e.plant_number, '') AS plant_number, COALESCE(e.egi_level, '') AS egi,
    COALESCE(e.desc1, '') AS equipment_description1, COALESCE(e.desc2, '') AS equipment_description2, m.task_number,
    COALESCE(m.task_description, '') AS task_description, m.work_group, wg.keterangan AS work_group_name, m.standart_job,
    j.keterangan AS standart_job_name, m.job_desc_code, jd.keterangan AS job_desc_name, m.expired_date,
    COALESCE(m.schedule_indicator, '') AS schedule_indicator, m.statistic_type, w.keterangan AS statistic_name,
    COALESCE(m.schedule_freq1, 0) AS schedule_freq1, COALESCE(m.last_schedule_stat1, 0) AS last_schedule_stat1,
    ls.entry_date + f.next_day AS next_sched_date, f.next_day, ls.entry_date AS last_entry_date
  FROM mst m LEFT JOIN eq_register e ON e.equipment_number = m.equipment_number LEFT JOIN work_group wg ON wg.kode = m.work_group
    LEFT JOIN standart_job j ON j.kode = m.standart_job LEFT JOIN job_desc_code jd ON jd.kode = m.job_desc_code
    LEFT JOIN eq_warranty w ON w.kode = m.statistic_type
    LEFT JOIN v_last_s ls ON ls.equipment_number = m.equipment_number AND ls.statistic_type = m.statistic_type
    CROSS JOIN LATERAL (SELECT floor((m.schedule_freq1 + m.last_schedule_stat1 - ls.cumulative_value)
      / NULLIF(ls.avg_value, 0))::integer AS next_day) f;

CREATE VIEW v_work_request AS
  SELECT r.work_request_id, r.desc1, r.desc2, r.desc3, r.employe AS kode_employe, em.keterangan AS employe,
    r.wr_class AS kode_wr_class, wc.keterangan AS wr_class, r.eq_register AS equipment_number, e.plant_number,
    e.desc1 AS equipment_name, e.desc2 AS eq_desc2, r.region AS kode_region, rg.keterangan AS region, r.required_by_date,
    r.required_by_time, r.raised_date, r.raised_time, r.raised_by_user, r.request_type AS kode_request_type,
    rt.keterangan AS request_type, r.priority AS kode_priority, p.keterangan AS priority, r.assiged_to AS kode_assiged_to,
    a.keterangan AS assiged_to, r.work_group AS kode_work_group, wg.keterangan AS work_group, r.owner_id AS kode_owner_id,
    o.keterangan AS owner_id, r.standart_job AS kode_standart_job, j.keterangan AS standart_job,
    r.standart_job_district AS kode_standart_job_district, d.keterangan AS standart_job_district, r.last_modified_by,
    r.last_modified_date, r.last_modified_time, r.closed_by, r.closed_date, r.closed_time, r.creation_by, r.creation_date,
    r.creation_time, r.a11, r.a12, r.a13, r.a14, r.a15, r.a16, r.a17, r.a18, r.a19, r.a110,
    x11.keterangan AS isi_a11, x12.keterangan AS isi_a12, x13.keterangan AS isi_a13, x14.keterangan AS isi_a14,
    x15.keterangan AS isi_a15, x16.keterangan AS isi_a16, x17.keterangan AS isi_a17, x18.keterangan AS isi_a18,
    x19.keterangan AS isi_a19, x110.keterangan AS isi_a110
  FROM work_request r LEFT JOIN eq_custodian em ON em.kode = r.employe LEFT JOIN wr_class wc ON wc.kode = r.wr_class
    LEFT JOIN eq_register e ON e.equipment_number = r.eq_register LEFT JOIN region rg ON rg.kode = r.region
    LEFT JOIN maintenance_type rt ON rt.kode = r.request_type LEFT JOIN priority p ON p.kode = r.priority
    LEFT JOIN eq_custodian a ON a.kode = r.assiged_to LEFT JOIN work_group wg ON wg.kode = r.work_group
    LEFT JOIN eq_custodian o ON o.kode = r.owner_id LEFT JOIN standart_job j ON j.kode = r.standart_job
    LEFT JOIN eq_district d ON d.kode = r.standart_job_district
    LEFT JOIN a11 x11 ON x11.kode = r.a11 LEFT JOIN a12 x12 ON x12.kode = r.a12 LEFT JOIN a13 x13 ON x13.kode = r.a13
    LEFT JOIN a14 x14 ON x14.kode = r.a14 LEFT JOIN a15 x15 ON x15.kode = r.a15 LEFT JOIN a16 x16 ON x16.kode = r.a16
    LEFT JOIN a17 x17 ON x17.kode = r.a17 LEFT JOIN a18 x18 ON x18.kode = r.a18 LEFT JOIN a19 x19 ON x19.kode = r.a19
    LEFT JOIN a110 x110 ON x110.kode = r.a110;

CREATE VIEW v_wo AS
  SELECT w.kode, w.keterangan, w.equipment_number, e.plant_number, e.desc1 AS equipment_name, w.standart_job, w.work_order_type,
    w.maintenance_type, w.work_group, w.assigned_to, w.originator_priority, w.planner_priority, w.work_request_id,
    w.related_work_order, w.originator, w.raised_date, w.raised_time, w.creation_date, w.creation_time, w.required_start_date, w.required_start_time,
    w.required_by_date, w.required_by_time, w.completion_code, w.completed_by, w.completed_date, w.completed_time, w.close_by,
    w.close_date, w.close_time, w.modified_by, w.modified_date, w.modified_time, w.maintenance_shedule_task AS mst,
    CASE WHEN w.close_date IS NULL THEN 'Open' ELSE 'Close' END AS status
  FROM wo w LEFT JOIN eq_register e ON e.equipment_number = w.equipment_number;

CREATE VIEW v_bon_permintaan AS
  SELECT b.no_bon AS purchase_requisition_no, b.tanggal AS purchase_requisition_date, b.region, b.district, b.warehouse,
    b.last_print_date, b.last_print_date + b.last_print_time AS last_print_time, b.last_print_nk, b.cetak::text AS number_of_printed,
    (SELECT count(*) FROM detail_bon d JOIN detail_bon_app a ON a.id_bon = d.id WHERE d.no_bon = b.no_bon)::integer
      AS number_of_approved_purchaser_requisitions
  FROM bon_permintaan b;

CREATE VIEW v_bon_permintaan_app AS
  SELECT d.id, b.no_bon AS purchase_requisition_no, b.tanggal AS purchase_requisition_date, b.region, b.district, b.warehouse,
    d.kode_barang AS item_code, m.nama_barang AS name_code, COALESCE(d.qty, 0) AS qty, d.satuan AS unit_of_measure,
    COALESCE(d.soh, 0) AS stock_on_hand, COALESCE(d.available, 0) AS available_stock, d.est_tanggal AS estimated_date_of_use,
    d.keterangan AS remarks, COALESCE(po.qty, 0) AS purchase_order_qty, COALESCE(a.os_bon, 0) AS purchase_requisition_os,
    COALESCE(a.qty, 0) AS purchase_requisition_app, COALESCE(po.os, 0) AS purchase_order_os, j.jenis AS item_category,
    CASE WHEN a.id_bon IS NULL THEN 'Not Approved' WHEN a.close THEN 'Closed' ELSE 'Approved' END AS status,
    a.tgl_close AS purchase_requisition_close_date, a.tgl_close + a.jam_close AS purchase_requisition_close_time,
    a.nk_close AS purchase_requisition_closed_by, a.tgl_app AS purchase_requisition_app_date,
    a.tgl_app + a.jam_app AS purchase_requisition_app_time, a.nk_app AS purchase_requisition_app_by,
    COALESCE(a.qty_close, 0) AS purchase_requisition_closed_qty, b.cetak::text AS number_of_printed
  FROM detail_bon d JOIN bon_permintaan b ON b.no_bon = d.no_bon LEFT JOIN detail_bon_app a ON a.id_bon = d.id
    LEFT JOIN master_barang m ON m.kode_barang = d.kode_barang LEFT JOIN master_barang_jenis j ON j.kode0 = m.kode_jenis
    LEFT JOIN (SELECT id_bon, sum(jumlah) AS qty, sum(os_po) AS os FROM detail_po GROUP BY id_bon) po ON po.id_bon = d.id;

-- approved requisition lines with what is still to order
CREATE VIEW v_tampil_bon AS
  SELECT d.id AS id_bon, b.no_bon, b.tanggal, b.region, b.district, b.warehouse, d.kode_barang, m.nama_barang, a.qty AS qty_bon,
    d.satuan, d.est_tanggal, COALESCE(po.qty, 0) AS qty_po, a.qty - COALESCE(po.qty, 0) AS os_bon,
    CASE WHEN a.close THEN 'Close' ELSE 'Open' END AS status_bon,
    CASE WHEN po.qty IS NULL THEN 'Not Ordered' WHEN po.qty < a.qty THEN 'Partially Ordered' ELSE 'Ordered' END AS status_order
  FROM detail_bon d JOIN bon_permintaan b ON b.no_bon = d.no_bon JOIN detail_bon_app a ON a.id_bon = d.id
    LEFT JOIN master_barang m ON m.kode_barang = d.kode_barang
    LEFT JOIN (SELECT id_bon, sum(jumlah) AS qty FROM detail_po GROUP BY id_bon) po ON po.id_bon = d.id;

CREATE VIEW v_po_pembelian AS
  SELECT p.no_po, p.tanggal, p.t_kirim, p.tujuan, p.ppn, p.nb, p.kodesup, s.nama, p.eta, p.ver_po, p.subtotal, p.total_disc,
    p.total_ppn, p.grandtotal, p.pembayaran, p.syarat_pembayaran, p.mu
  FROM po_pembelian p LEFT JOIN supplier s ON s.kodesup = p.kodesup;

-- Required rows: the VAT rate (a fraction)
INSERT INTO set_ppn VALUES (0.11);
