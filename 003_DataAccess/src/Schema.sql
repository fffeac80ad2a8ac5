-- The return database in its plainest working form, as it stood before Users.Update13, Update15
-- and Update16, which the program's start runs. AutoNumber keys are INTEGER PRIMARY KEY
-- AUTOINCREMENT; text compares ignore case, as Access does.

CREATE TABLE TbUsers (
    username TEXT COLLATE NOCASE PRIMARY KEY,
    password TEXT COLLATE NOCASE,
    versi TEXT
);
INSERT INTO TbUsers VALUES ('Administrator', 'admin', '1.0.0');

CREATE TABLE TbProfile (
    npwp TEXT COLLATE NOCASE PRIMARY KEY,
    nama TEXT COLLATE NOCASE DEFAULT '',
    telp TEXT DEFAULT '',
    fax TEXT DEFAULT '',
    usaha TEXT COLLATE NOCASE DEFAULT '',
    klu TEXT DEFAULT '',
    buku1 INTEGER DEFAULT 1,
    buku2 INTEGER DEFAULT 12,
    metode TEXT DEFAULT 'Pembukuan',
    npwp_kuasa TEXT DEFAULT '',
    nama_kuasa TEXT DEFAULT '',
    kewajibanpasangan INTEGER DEFAULT 0,
    npwppasangan TEXT
);

CREATE TABLE TbHeaderSpt (
    IdSpt INTEGER PRIMARY KEY AUTOINCREMENT,
    ThnPjk INTEGER NOT NULL,
    RevNo INTEGER NOT NULL,
    JnsSpt INTEGER NOT NULL,
    FgCsv INTEGER DEFAULT 0,
    FgDelete INTEGER DEFAULT 0
);

CREATE TABLE TbIndukSpt (
    IdSpt INTEGER NOT NULL,
    A1 TEXT COLLATE NOCASE DEFAULT '',
    A2 TEXT COLLATE NOCASE DEFAULT '',
    A3 TEXT COLLATE NOCASE DEFAULT '',
    A4 TEXT COLLATE NOCASE DEFAULT '',
    A5 TEXT COLLATE NOCASE DEFAULT '',
    A6 TEXT COLLATE NOCASE DEFAULT '',
    A7 DOUBLE DEFAULT 0,
    A8 DOUBLE DEFAULT 0,
    A9 DOUBLE DEFAULT 0,
    A10 DOUBLE DEFAULT 0,
    A11 TEXT COLLATE NOCASE DEFAULT '',
    A12 DOUBLE DEFAULT 0,
    A13 DOUBLE DEFAULT 0,
    A14 DOUBLE DEFAULT 0,
    A15 DOUBLE DEFAULT 0,
    A16 DOUBLE DEFAULT 0,
    A17 DOUBLE DEFAULT 0,
    A18 DOUBLE DEFAULT 0,
    A19 DOUBLE DEFAULT 0,
    A20 DOUBLE DEFAULT 0,
    A21 DOUBLE DEFAULT 0,
    A22 DOUBLE DEFAULT 0,
    A23 DOUBLE DEFAULT 0,
    A24 DOUBLE DEFAULT 0,
    A25 DOUBLE DEFAULT 0,
    A26 DOUBLE DEFAULT 0,
    A27 DOUBLE DEFAULT 0,
    A28 DOUBLE DEFAULT 0,
    A29 DOUBLE DEFAULT 0,
    A30 DOUBLE DEFAULT 0,
    A31 DOUBLE DEFAULT 0,
    A32 DOUBLE DEFAULT 0,
    A33 DOUBLE DEFAULT 0,
    A34 DOUBLE DEFAULT 0,
    A35 DOUBLE DEFAULT 0,
    A36 DOUBLE DEFAULT 0,
    A37 DOUBLE DEFAULT 0,
    A38 DOUBLE DEFAULT 0,
    A39 DOUBLE DEFAULT 0,
    A40 DOUBLE DEFAULT 0,
    A41 TEXT COLLATE NOCASE DEFAULT '',
    A42 DOUBLE DEFAULT 0,
    A43 DOUBLE DEFAULT 0,
    A44 DOUBLE DEFAULT 0,
    A45 DOUBLE DEFAULT 0,
    A46 DOUBLE DEFAULT 0,
    A47 DOUBLE DEFAULT 0,
    A48 DOUBLE DEFAULT 0,
    A49 DOUBLE DEFAULT 0,
    A50 DOUBLE DEFAULT 0,
    A51 DOUBLE DEFAULT 0,
    A52 DOUBLE DEFAULT 0,
    A53 DOUBLE DEFAULT 0,
    A54 DOUBLE DEFAULT 0,
    A55 DOUBLE DEFAULT 0,
    A56 DOUBLE DEFAULT 0,
    A57 TEXT COLLATE NOCASE DEFAULT '',
    A58 DOUBLE DEFAULT 0,
    A59 DOUBLE DEFAULT 0,
    A60 TEXT COLLATE NOCASE DEFAULT '',
    A61 DOUBLE DEFAULT 0,
    A62 DOUBLE DEFAULT 0,
    A63 DOUBLE DEFAULT 0,
    A64 DOUBLE DEFAULT 0,
    A65 TEXT COLLATE NOCASE DEFAULT '',
    A66 DOUBLE DEFAULT 0,
    A67 DOUBLE DEFAULT 0,
    A68 TEXT COLLATE NOCASE DEFAULT '',
    A69 TEXT COLLATE NOCASE DEFAULT '',
    A70 TEXT COLLATE NOCASE DEFAULT '',
    A71 DOUBLE DEFAULT 0,
    A72 DOUBLE DEFAULT 0,
    A73 DOUBLE DEFAULT 0,
    A74 DOUBLE DEFAULT 0,
    A75 DOUBLE DEFAULT 0
);

CREATE TABLE TbLampiranSpt (
    IdLamp INTEGER PRIMARY KEY AUTOINCREMENT,
    IdSpt INTEGER NOT NULL,
    IdFormulir INTEGER NOT NULL,
    A1 DOUBLE DEFAULT 0,
    A2 DOUBLE DEFAULT 0,
    A3 DOUBLE DEFAULT 0,
    A4 DOUBLE DEFAULT 0,
    A5 DOUBLE DEFAULT 0,
    A6 DOUBLE DEFAULT 0,
    A7 DOUBLE DEFAULT 0,
    A8 DOUBLE DEFAULT 0,
    A9 DOUBLE DEFAULT 0,
    A10 DOUBLE DEFAULT 0,
    A11 DOUBLE DEFAULT 0,
    A12 DOUBLE DEFAULT 0,
    A13 DOUBLE DEFAULT 0,
    A14 DOUBLE DEFAULT 0,
    A15 DOUBLE DEFAULT 0,
    A16 DOUBLE DEFAULT 0,
    A17 DOUBLE DEFAULT 0,
    A18 DOUBLE DEFAULT 0,
    A19 DOUBLE DEFAULT 0,
    A20 DOUBLE DEFAULT 0,
    A21 DOUBLE DEFAULT 0,
    A22 DOUBLE DEFAULT 0,
    A23 DOUBLE DEFAULT 0,
    A24 DOUBLE DEFAULT 0,
    A25 DOUBLE DEFAULT 0,
    A26 DOUBLE DEFAULT 0,
    A27 DOUBLE DEFAULT 0,
    A28 DOUBLE DEFAULT 0,
    A29 DOUBLE DEFAULT 0,
    A30 DOUBLE DEFAULT 0,
    A31 DOUBLE DEFAULT 0,
    A32 DOUBLE DEFAULT 0,
    A33 DOUBLE DEFAULT 0,
    A34 DOUBLE DEFAULT 0,
    A35 DOUBLE DEFAULT 0,
    A36 DOUBLE DEFAULT 0,
    A37 DOUBLE DEFAULT 0,
    A38 DOUBLE DEFAULT 0,
    A39 DOUBLE DEFAULT 0,
    A40 DOUBLE DEFAULT 0,
    A41 DOUBLE DEFAULT 0
);

CREATE TABLE TbLampiranKkp (
    IdSpt INTEGER NOT NULL,
    A1 DOUBLE DEFAULT 0,
    A2 DOUBLE DEFAULT 0,
    A3 DOUBLE DEFAULT 0,
    A4 DOUBLE DEFAULT 0,
    A5 DOUBLE DEFAULT 0,
    A6 DOUBLE DEFAULT 0,
    A7 DOUBLE DEFAULT 0,
    A8 DOUBLE DEFAULT 0,
    A9 DOUBLE DEFAULT 0,
    A10 DOUBLE DEFAULT 0,
    A11 DOUBLE DEFAULT 0
);

CREATE TABLE TbHeaderList (
    IdHeader INTEGER PRIMARY KEY AUTOINCREMENT,
    IdLampiran INTEGER NOT NULL,
    KdForm TEXT COLLATE NOCASE NOT NULL,
    JmlBp INTEGER DEFAULT 0,
    JmlA1 DOUBLE DEFAULT 0,
    JmlA2 DOUBLE DEFAULT 0,
    JmlA3 DOUBLE DEFAULT 0
);

CREATE TABLE TbDetilList (
    IdList INTEGER PRIMARY KEY AUTOINCREMENT,
    IdHeader INTEGER NOT NULL,
    Nama TEXT COLLATE NOCASE DEFAULT '',
    Npwp TEXT DEFAULT '',
    Nomor TEXT DEFAULT '',
    Tanggal TEXT DEFAULT '',
    JnsTrans TEXT DEFAULT '',
    Ket1 TEXT DEFAULT '',
    Ket2 TEXT DEFAULT '',
    Ket3 TEXT DEFAULT '',
    A1 DOUBLE DEFAULT 0,
    A2 DOUBLE DEFAULT 0,
    A3 DOUBLE DEFAULT 0
);

CREATE TABLE TbSsp (
    IdSsp INTEGER PRIMARY KEY AUTOINCREMENT,
    IdSpt INTEGER NOT NULL,
    TglSsp DATETIME,
    Kap TEXT DEFAULT '',
    Kjs TEXT DEFAULT '',
    Jumlah DOUBLE DEFAULT 0,
    Ntpn TEXT DEFAULT ''
);

CREATE TABLE TbRefFormulir (
    Id INTEGER PRIMARY KEY AUTOINCREMENT,
    NamaFormulir TEXT COLLATE NOCASE NOT NULL
);
INSERT INTO TbRefFormulir (Id, NamaFormulir) VALUES
    (1, 'Formulir 1770 - Induk'),
    (2, 'Formulir 1770 - Lampiran I Halaman 1'),
    (3, 'Formulir 1770 - Lampiran II'),
    (4, 'Formulir 1770 - Lampiran III'),
    (5, 'Formulir 1770 - Lampiran IV'),
    (6, 'Formulir 1770 S - Induk'),
    (7, 'Formulir 1770 S - Lampiran I'),
    (8, 'Formulir 1770 S - Lampiran II'),
    (9, 'Formulir 1770 - Lampiran KKP'),
    (10, 'Formulir 1770 - Lampiran I Halaman 2');

CREATE TABLE TbRefKdForm (
    KdForm TEXT COLLATE NOCASE PRIMARY KEY,
    NamaKodeForm TEXT
);
INSERT INTO TbRefKdForm VALUES
    ('D.1.C', 'Daftar Pemotongan/Pemungutan PPh oleh Pihak Lain'),
    ('D.2.A', 'Detil PPh Final dan yang Bersifat Final'),
    ('D.2.Bs', 'Detil Harta pada Akhir Tahun (1770 S)'),
    ('D.4.A', 'Detil Harta pada Akhir Tahun'),
    ('D.4.B', 'Detil Kewajiban/Utang pada Akhir Tahun'),
    ('D.4.C', 'Detil Susunan Anggota Keluarga');

CREATE TABLE TbRefHarta (
    IdHarta INTEGER PRIMARY KEY AUTOINCREMENT,
    KdHarta TEXT COLLATE NOCASE NOT NULL,
    NamaHarta TEXT NOT NULL
);
INSERT INTO TbRefHarta (KdHarta, NamaHarta) VALUES
    ('011', 'Uang tunai'),
    ('012', 'Tabungan'),
    ('013', 'Giro'),
    ('014', 'Deposito'),
    ('019', 'Setara kas lainnya'),
    ('021', 'Piutang'),
    ('029', 'Piutang lainnya'),
    ('032', 'Saham'),
    ('034', 'Obligasi pemerintah'),
    ('036', 'Reksadana'),
    ('039', 'Investasi lainnya'),
    ('041', 'Sepeda'),
    ('042', 'Sepeda motor'),
    ('043', 'Mobil'),
    ('049', 'Alat transportasi lainnya'),
    ('051', 'Logam mulia'),
    ('053', 'Barang-barang seni dan antik'),
    ('055', 'Peralatan elektronik, furnitur'),
    ('059', 'Harta bergerak lainnya'),
    ('061', 'Tanah dan/atau bangunan untuk tempat tinggal'),
    ('062', 'Tanah dan/atau bangunan untuk usaha'),
    ('069', 'Harta tidak bergerak lainnya');

CREATE TABLE TbRefUtang (
    IdUtang INTEGER PRIMARY KEY AUTOINCREMENT,
    KdUtang TEXT COLLATE NOCASE NOT NULL,
    NamaUtang TEXT NOT NULL
);
INSERT INTO TbRefUtang (KdUtang, NamaUtang) VALUES
    ('101', 'Utang bank/lembaga keuangan bukan bank'),
    ('102', 'Kartu kredit'),
    ('103', 'Utang afiliasi'),
    ('109', 'Utang lainnya');

CREATE TABLE TbRefTarif17 (
    Nomor INTEGER PRIMARY KEY,
    BatasBawah DOUBLE NOT NULL,
    BatasAtas DOUBLE NOT NULL,
    Tarif DOUBLE NOT NULL
);
INSERT INTO TbRefTarif17 VALUES
    (1, 0, 50000000, 5),
    (2, 50000000, 250000000, 15),
    (3, 250000000, 500000000, 25),
    (4, 500000000, 999999999999999, 30);

CREATE TABLE TbRefPtkp (
    Nomor INTEGER PRIMARY KEY AUTOINCREMENT,
    Ptkp DOUBLE NOT NULL,
    PtkpTanggungan DOUBLE NOT NULL,
    TanggalAwalBerlaku TEXT NOT NULL,
    TanggalAkhirBerlaku TEXT NOT NULL
);
INSERT INTO TbRefPtkp (Ptkp, PtkpTanggungan, TanggalAwalBerlaku, TanggalAkhirBerlaku) VALUES
    (15840000, 1320000, '01/01/2009', '31/12/2012'),
    (24300000, 2025000, '01/01/2013', '31/12/2014'),
    (36000000, 3000000, '01/01/2015', '31/12/2015'),
    (54000000, 4500000, '01/01/2016', '31/12/2099');

CREATE TABLE TbRefKjs (
    Kjs TEXT PRIMARY KEY,
    NamaKjs TEXT NOT NULL,
    Nomor INTEGER NOT NULL
);
INSERT INTO TbRefKjs VALUES
    ('100', 'Masa PPh Pasal 25', 1),
    ('199', 'Pembayaran Pendahuluan skp PPh Pasal 25', 2),
    ('200', 'Tahunan PPh Orang Pribadi', 3),
    ('300', 'STP PPh Orang Pribadi', 4),
    ('310', 'SKPKB PPh Orang Pribadi', 5);
