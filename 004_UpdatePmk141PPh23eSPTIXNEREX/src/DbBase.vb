Option Explicit On

''' <summary>
''' Holds SQL text for derived classes rather than running it: InitUpdateSql fills the protected
''' strUpdate list, and subclass code reads that list. None of the shown members opens a connection,
''' runs a statement or handles a failed insert, so statement order, transactions and duplicate-key
''' behaviour all rest with whatever executes the list.
''' </summary>
Public Class DbBase
    ''' <summary>
    ''' Nothing until InitUpdateSql runs, so subclasses must call it before reading the list.
    ''' </summary>
    Protected strUpdate As List(Of String)
    ''' <summary>
    ''' Assigns a new list on each call, so calling it again rebuilds the 63 statements rather than
    ''' appending a second copy.
    ''' </summary>
    Protected Sub InitUpdateSql()
        ' A fresh list replaces the field, so a reference a caller kept to the earlier list still
        ' holds its old statements and is not updated. Read strUpdate again after each call.
        strUpdate = New List(Of String)
        ' VALUES has no column list, so each row is matched by position: code, description, tax
        ' article (23) and type flag (2). If the table's column order changes, every statement
        ' here must change with it.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('00', '', 23, 2)")
        ' The '00' row above is the only one with an empty description, so code that shows a label
        ' for a selected code gets blank text for '00' and real text from here on.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('01', 'Jasa Penilai (appraisal)', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('02', 'Jasa Aktuaris', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('03', 'Jasa Akuntansi, Pembukuan, dan Atestasi Laporan Keuangan', 23, 2)")
        ' Codes are text, and letter suffixes like '03a' sit between '03' and '04'. Keep new codes
        ' quoted so they stay strings.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('03a', 'Jasa Hukum', 23, 2)")
        ' '03a', '03b' and '03c' are separate keys with their own rows, not sub-entries of '03'.
        ' An exact match on '03' finds only the accounting row.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('03b', 'Jasa Arsitektur', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('03c', 'Jasa Perancang Kota dan Arsitektur Landscape', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('04', 'Jasa Perancang (design)', 23, 2)")
        ' After '05' the list goes straight to '07'. None of these statements inserts a '06' row,
        ' so these statements alone give '06' no row.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('05', 'Jasa Pengeboran (drilling) di Bidang Penambangan Migas, Kecuali Yang Dilakukan Oleh BUT', 23, 2)")
        ' Rows are added in the order written, and that is the order of the list.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('07', 'Jasa Penunjang di Bidang Usaha Panas Bumi dan Penambangan Migas', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('08', 'Jasa Penambangan dan Jasa Penunjang Selain di Bidang Usaha Panas Bumi dan Penambangan Migas', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('09', 'Jasa Penunjang di Bidang Penerbangan dan Bandar Udara', 23, 2)")
        ' All numeric codes are zero-padded to two characters, so text ordering of '09' and '10'
        ' matches numeric order. An unpadded '9' would sort after '10'.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('10', 'Jasa Penebangan Hutan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('11', 'Jasa Pengolahan Limbah', 23, 2)")
        ' Slashes, parentheses and hyphens in descriptions are plain characters inside the quoted
        ' literal and need no escaping in SQL text.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('12', 'Jasa Penyedia Tenaga Kerja dan/atau Tenaga Ahli (outsourcing services)', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('13', 'Jasa Perantara dan/atau Keagenan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('14', 'Jasa di Bidang Perdagangan Surat-Surat Berharga, Kecuali Yang Dilakukan Oleh Bursa Efek, KSEI dan KPEI', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('15', 'Jasa Kustodian/Penyimpanan/Penitipan, Kecuali Yang Dilakukan Oleh KSEI', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('16', 'Jasa Pengisian Suara (dubbing) dan/atau Sulih Suara', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('17', 'Jasa Mixing Film', 23, 2)")
        ' The commas in this description sit inside the quotes, so they do not split the value,
        ' and VALUES still receives exactly four items. A comma outside the quotes would add a
        ' fifth value and make the row fail.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('17a', 'Jasa Pembuatan Sarana Promosi Film, Iklan, Poster, Photo, Slede, Klise, Banner, Pamphlet, Baliho, dan Folder', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('18', 'Jasa Sehubungan Dengan Software atau Hardware atau Sistem Komputer, Termasuk Perawatan, Pemeliharaan dan Perbaikan', 23, 2)")
        ' '18a' to '18c' follow '18' the same way the '03' group does: text codes with a
        ' one-letter suffix, each its own row.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('18a', 'Jasa Pembuatan dan/atau Pengelolaan Website', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('18b', 'Jasa Internet Termasuk Sambungannya', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('18c', 'Jasa Penyimpanan, Pengolahan dan/atau Penyaluran Data Informasi, dan/atau Program', 23, 2)")
        ' The description is a literal inside single quotes. Any new text containing an apostrophe
        ' must double it ('') or the statement will not parse.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('19', 'Jasa Instalasi/Pemasangan Mesin, Peralatan, Listrik, Telepon, Air, Gas, AC, dan/atau TV kabel, Selain Yang Dilakukan Oleh Wajib Pajak Yang Ruang Lingkupnya di Bidang Konstruksi dan Mempunyai Izin dan/atau Sertifikasi Sebagai Pengusaha Konstruksi', 23, 2)")
        ' This text matches the '19' row except for its opening words, so the code value, not the
        ' description, tells the two rows apart.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('20', 'Jasa Perawatan/Perbaikan/Pemeliharaan Mesin, Peralatan, Listrik, Telepon, Air, Gas, AC, dan/atau TV kabel, Selain Yang Dilakukan Oleh Wajib Pajak Yang Ruang Lingkupnya di Bidang Konstruksi dan Mempunyai Izin dan/atau Sertifikasi Sebagai Pengusaha Konstruksi', 23, 2)")
        ' '20a' sits between '20' and '21' in string order, and that is also the order in which it
        ' is added here.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('20a', 'Jasa Perawatan Kendaraan dan/atau Alat Transportasi Darat, Laut dan Udara', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('21', 'Jasa Maklon', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('22', 'Jasa Penyelidikan dan Keamanan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('23', 'Jasa Penyelenggaraan Kegiatan atau Event Organizer', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('24', 'Jasa Pengepakan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('25', 'Jasa Penyediaan Tempat dan/atau Waktu Dalam Media Masa, Media Luar Ruang atau Media Lain Untuk Menyampaikan Informasi, dan/atau Jasa Periklanan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('26', 'Jasa Pembasmian Hama', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('27', 'Jasa Kebersihan atau Cleaning Service', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('27a', 'Jasa Sedot Septic Tank', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('27b', 'Jasa Pemeliharaan Kolam', 23, 2)")
        ' Each entry is a complete INSERT with literal values and no parameters, so an executor
        ' can send the strings one by one without binding anything.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('28', 'Jasa Katering atau Tata Boga', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('29', 'Jasa Freight Forwarding', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('30', 'Jasa Logistik', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('31', 'Jasa Pengurusan Dokumen', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('32', 'Jasa Loading dan Unloading', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('33', 'Jasa Laboratorium dan/atau Dilakukan Oleh Lembaga atau Dalam Rangka Penelitian Akademis', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('34', 'Jasa Pengelolaan Parkir', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('35', 'Jasa Penyondiran Tanah', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('36', 'Jasa Penyiapan dan/atau Pengolahan Lahan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('37', 'Jasa Pembibitan dan/atau Penanaman Bibit', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('38', 'Jasa Pemeliharaan Tanaman', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('39', 'Jasa Pemanenan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('40', 'Jasa Pengolahan Hasil Pertanian, Perkebunan, Perikanan, Peternakan dan/atau Perhutanan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('41', 'Jasa Dekorasi', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('42', 'Jasa Percetakan/Penerbitan', 23, 2)")
        ' Every row from '00' to '53' carries the same article 23 and flag 2, so a filter on those
        ' two columns alone cannot tell one service from another. Only the code column does, and
        ' no code repeats in this list.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('43', 'Jasa Penerjemahan', 23, 2)")
        ' The article reference inside this text is part of the description. It does not change
        ' the article column, which stays 23.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('44', 'Jasa Pengangkutan/Ekspedisi Kecuali yang Telah Diatur Dalam Pasal 15 Undang-Undang Pajak Penghasilan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('45', 'Jasa Pelayanan Kepelabuhanan', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('46', 'Jasa Pengangkutan Melalui Jalur Pipa', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('47', 'Jasa Pengelolaan Penitipan Anak', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('48', 'Jasa Pelatihan dan/atau Kursus', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('49', 'Jasa Pengiriman dan Pengisian Uang ke ATM', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('50', 'Jasa Sertifikasi', 23, 2)")
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('51', 'Jasa Survey', 23, 2)")
        ' Worked count: codes '01' to '53' give 53, less '06', which has no row, leaves 52. Adding
        ' '00' makes 53, and the ten lettered codes ('03a'-'03c', '17a', '18a'-'18c', '20a',
        ' '27a', '27b') bring the total to the 63 statements.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('52', 'Jasa Tester', 23, 2)")
        ' Any row added here must keep the same four positional values and the trailing 23, 2.
        strUpdate.Add("INSERT INTO ref_jasa_pmk244 VALUES ('53', 'Jasa Selain Jasa-Jasa Tersebut di Atas yang Pembayarannya Dibebankan Pada APBN atau APBD', 23, 2)")

    End Sub

End Class
