-- The local database (smsdata.MDB, a SQLite file here): its tables, columns in the order the program's
-- Insert calls and grids use, and the rows a first start needs. The build makes smsdata.MDB from this file.
CREATE TABLE branslar (brans_kodu TEXT, brans_adi TEXT);
CREATE TABLE diger_kisiler (kisi_kodu TEXT, kisi_adi TEXT, dogum_tarihi DATETIME, cep_telefonu TEXT, grubu TEXT);
CREATE TABLE gonderen_adlari (gonderen_adi TEXT);
CREATE TABLE gonderim_gecmisi (gecmis_kodu TEXT, gonderim_tarihi DATETIME, gonderim_saati TEXT, gonderim_grubu TEXT, sms_id TEXT, kisi_sayisi INTEGER);
CREATE TABLE gruplar (grup_kodu TEXT, grup_adi TEXT);
CREATE TABLE kullanici_bilgileri (kullanici_adi TEXT, sifre TEXT, musteri_kodu TEXT, gonderen_adi TEXT, e_okul_kullanici_adi TEXT, e_okul_sifre TEXT);
CREATE TABLE kurum (kod TEXT, bilgi TEXT, sifre TEXT);
CREATE TABLE Ogrenciler (ogrenci_kodu TEXT, adi_soyadi TEXT, sinif_adi TEXT, dogum_tarihi DATETIME, ogrenci_cep TEXT, veli_adi_soyadi TEXT, yakinlik TEXT, veli_dogum_tarihi DATETIME, veli_cep TEXT);
CREATE TABLE ogretmenler (ogretmen_kodu TEXT, adi_soyadi TEXT, bransi TEXT, dogum_tarihi DATETIME, cep_telefonu TEXT, tc_kimlik_no TEXT);
CREATE TABLE sablonlar (sablon_kodu TEXT, sablon_adi TEXT, icerik TEXT);
CREATE TABLE Siniflar (sinif_kodu TEXT, sinif_adi TEXT);
CREATE TABLE yoklama_bilgi (kurum_id TEXT, kurum_adi TEXT, kullanici_adi TEXT, sifresi TEXT);
CREATE TABLE yoklama_eski (eoy TEXT, ogrenci_no TEXT, adi_soyadi TEXT, ozursuz TEXT, ozurlu TEXT, toplam TEXT);
INSERT INTO kullanici_bilgileri VALUES ('ilk_giris', 'ilk_giris', 'ilk_giris', 'ilk_giris', 'ilk_giris', 'ilk_giris');
INSERT INTO yoklama_bilgi VALUES ('-', '-', '-', '-');
