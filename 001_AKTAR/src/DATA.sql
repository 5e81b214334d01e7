-- DATA.mdb as SQLite: the tables, saved queries and starting rows the program uses.
-- Columns stand in the order the code's positional reads (select * ... ItemArray(n)) need.
-- Column types tell the OleDb stand-in how to store and read each value:
-- TEXT, INTEGER, DOUBLE (numbers and amounts), DATETIME (dates, stored as 'yyyy-MM-dd HH:mm:ss').

-- Firm parameters: one row. Login = admin password, 1-10 firm details (Giris shows 1, 2, 5,
-- 6, 9), 11-14 menu switches ("Hayır" hides Kart, Satış, Fiş, Rapor), 16 working year.
CREATE TABLE PARAMETRELER (
  Login TEXT, Ünvan1 TEXT, Ünvan2 TEXT, Adres1 TEXT, Adres2 TEXT, Adres TEXT,
  VergiDairesi TEXT, İlçe TEXT, İl TEXT, TelefonFax TEXT, VergiNo TEXT,
  CariParametre TEXT, StokParametre TEXT, FişParametre TEXT, RaporParametre TEXT,
  Yedek TEXT, ÇalışmaYılı TEXT
);
INSERT INTO PARAMETRELER VALUES ('1234', 'ÖRNEK TİCARET LTD. ŞTİ.', 'MERKEZ ŞUBE',
  'Atatürk Cad. No:1', '06000 Çankaya', 'Atatürk Cad. No:1 Çankaya/Ankara',
  'Çankaya V.D. 1234567890', 'Çankaya', 'Ankara', '0312 000 00 00', '1234567890',
  'Evet', 'Evet', 'Evet', 'Evet', '', strftime('%Y', 'now'));

CREATE TABLE KULLANICI (
  KULLANICI TEXT, Sifre TEXT
);

-- Accounts (cari kart). 13-16: İlgili1 (related person), İlgili2 (special code),
-- İlgili3 (fixed discount), İlgili4 (payment days), 20-22 unused.
CREATE TABLE CARI (
  CariKodu TEXT, İsim1 TEXT, İsim2 TEXT, Adres1 TEXT, Adres2 TEXT, PostaKodu TEXT,
  İlçe TEXT, İl TEXT, Telefon TEXT, Fax TEXT, VergiDairesi TEXT, VergiNumarası TEXT,
  UygulanacakFiyat TEXT, İlgili1 TEXT, İlgili2 TEXT, İlgili3 TEXT, İlgili4 TEXT,
  Gsm TEXT, Kullanici TEXT, Sifre TEXT, Yedek1 TEXT, Yedek2 TEXT, Yedek3 TEXT,
  Email TEXT, Web TEXT
);

-- The cash and credit-card accounts that the documents' payments are booked to.
INSERT INTO CARI (CariKodu, İsim1) VALUES ('00000', 'KASA'), ('00001', 'KREDİ KARTI');

CREATE TABLE STOK (
  StokKodu TEXT, GrupKodu TEXT, GrupAdı TEXT, Stokİsmi TEXT, Birim TEXT,
  KDVOranı TEXT, KDVTipi TEXT, Fiyat1 DOUBLE, Fiyat2 DOUBLE, Fiyat3 DOUBLE, Fiyat4 DOUBLE,
  Barkodu TEXT
);

CREATE TABLE PERSONEL (
  PersonelKodu TEXT, Adı TEXT, Soyadı TEXT, Telefon1 TEXT, ÜcretAylık DOUBLE,
  ÜcretGün DOUBLE, GünlükÇlşSaati DOUBLE, ÇalıştığıBölüm TEXT, TCNo TEXT
);

CREATE TABLE BANKA (
  BankaKodu TEXT, BankaAdı TEXT, Şube TEXT, HesapNo TEXT, IBAN TEXT
);

CREATE TABLE OZELKOD_FATURA (
  KODU TEXT, ADI TEXT
);

-- Account movements. 16 Kayıt / 17 Değiştirme: who entered / changed the slip, and when.
CREATE TABLE FIS_CARI (
  FişNo INTEGER, Tarih DATETIME, CariKodu TEXT, İsim1 TEXT, BelgeTürü TEXT, BelgeNo TEXT,
  İşlemTipi TEXT, Açıklama TEXT, Borç DOUBLE, Alacak DOUBLE, ÇekNo TEXT, HesapNo TEXT,
  Banka TEXT, Şubesi TEXT, Vade DATETIME, Tutar DOUBLE, Kayıt TEXT, Değiştirme TEXT
);

-- Stock movements.
CREATE TABLE FIS_STOK (
  FişNo INTEGER, Tarih DATETIME, StokKodu TEXT, StokAdı TEXT, Açıklama TEXT, BelgeTürü TEXT,
  BelgeNo TEXT, CariKodu TEXT, İşlemTipi TEXT, Giren DOUBLE, Çıkan DOUBLE, Borç DOUBLE,
  Alacak DOUBLE, Tutar DOUBLE, Kdvli DOUBLE, HareketNotu TEXT
);

-- Personnel movements (slips, wages, advances).
CREATE TABLE FIS_PER (
  FişNo INTEGER, Tarih DATETIME, PersonelKodu TEXT, Adı TEXT, Soyadı TEXT, Açıklama TEXT,
  Borç DOUBLE, Alacak DOUBLE, ÇlşBölüm TEXT, GünlükÇlşSaati DOUBLE, YevmiyeGünÜcreti DOUBLE,
  YevmiyeGün DOUBLE, ToplamYevmiyeÜcreti DOUBLE, MesaiSaatÜcreti DOUBLE, MesaiSaat DOUBLE,
  ToplamMesaiÜcreti DOUBLE, ToplamÜcret DOUBLE, NakitAvans DOUBLE, BankaAvans DOUBLE,
  Kalan DOUBLE, Banka TEXT, Kesinti1 DOUBLE, Eklenti1 DOUBLE, NakitAvans2 DOUBLE,
  Dönem TEXT, BesAvans DOUBLE
);

CREATE TABLE FIS_ODEME (
  İşlemTipi TEXT, TutarBorç DOUBLE, TutarAlacak DOUBLE
);

CREATE TABLE CEK (
  ÇekNo TEXT, GirişTarihi DATETIME, AlınanFirma TEXT, HesapNo TEXT, Banka TEXT, Şubesi TEXT,
  Vade DATETIME, Tutar DOUBLE, ÇıkışTarihi TEXT, VerilenFirma TEXT, Durumu TEXT
);

-- CRM jobs.
CREATE TABLE KAYITIS (
  İşTipi TEXT, KayıtNo INTEGER, CariKodu TEXT, Ünvan1 TEXT, Ünvan2 TEXT, Tel TEXT,
  TalepEdilen TEXT, GerekliMalzeme TEXT, Ücretlendirme TEXT, KayıtTarihi TEXT,
  RandevuTarihi TEXT, SonDurum TEXT, KaydıKapat TEXT, İşBitişTarihi TEXT
);

-- Documents: ...B = header, ...H = lines. Header columns 0-20 are read by position.
CREATE TABLE SFATURAB (
  BBelgeNo INTEGER, BTipi TEXT, BAçıklama TEXT, BCariKodu TEXT, BÜnvan TEXT, BAy TEXT,
  BGün TEXT, BToplam DOUBLE, BKDV DOUBLE, BYekün DOUBLE, BAçıklama1 TEXT, BAçıklama2 TEXT,
  BTarih DATETIME, Bİskonto DOUBLE, BNetToplam DOUBLE, TVar TEXT, BTevkifat TEXT,
  P TEXT, PT TEXT, S TEXT, ST TEXT, BForm TEXT
);
CREATE TABLE SFATURAH (
  HBelgeNo INTEGER, HStokKodu TEXT, HStokAdı TEXT, HKdvOranı TEXT, HBirim TEXT,
  HMiktar DOUBLE, HFiyat DOUBLE, HTutar DOUBLE, HKdvliTutar DOUBLE, HSatırNo INTEGER,
  Hİsk1 DOUBLE, Hİsk2 DOUBLE, Hİsk3 DOUBLE, HİskTutar DOUBLE
);

CREATE TABLE AFATURAB (
  BBelgeNo INTEGER, BTipi TEXT, BAçıklama TEXT, BCariKodu TEXT, BÜnvan TEXT, BAy TEXT,
  BGün TEXT, BToplam DOUBLE, BKDV DOUBLE, BYekün DOUBLE, BAçıklama1 TEXT, BAçıklama2 TEXT,
  BTarih DATETIME, Bİskonto DOUBLE, BNetToplam DOUBLE, TVar TEXT, BTevkifat TEXT,
  P TEXT, PT TEXT, S TEXT, ST TEXT, BForm TEXT
);
CREATE TABLE AFATURAH (
  HBelgeNo INTEGER, HStokKodu TEXT, HStokAdı TEXT, HKdvOranı TEXT, HBirim TEXT,
  HMiktar DOUBLE, HFiyat DOUBLE, HTutar DOUBLE, HKdvliTutar DOUBLE, HSatırNo INTEGER,
  Hİsk1 DOUBLE, Hİsk2 DOUBLE, Hİsk3 DOUBLE, HİskTutar DOUBLE,
  HAgırlık DOUBLE, HPaket DOUBLE, HHacmiM3 DOUBLE
);

CREATE TABLE SFISB (
  BBelgeNo INTEGER, BTipi TEXT, BAçıklama TEXT, BCariKodu TEXT, BÜnvan TEXT, BAy TEXT,
  BGün TEXT, BToplam DOUBLE, BKDV DOUBLE, BYekün DOUBLE, BAçıklama1 TEXT, BAçıklama2 TEXT,
  BTarih DATETIME, Bİskonto DOUBLE, BNetToplam DOUBLE, TVar TEXT, BTevkifat TEXT,
  P TEXT, PT TEXT, S TEXT, ST TEXT
);
CREATE TABLE SFISH (
  HBelgeNo INTEGER, HStokKodu TEXT, HStokAdı TEXT, HKdvOranı TEXT, HBirim TEXT,
  HMiktar DOUBLE, HFiyat DOUBLE, HTutar DOUBLE, HKdvliTutar DOUBLE, HSatırNo INTEGER,
  Hİsk1 DOUBLE, Hİsk2 DOUBLE, Hİsk3 DOUBLE, HİskTutar DOUBLE
);

CREATE TABLE AFISB (
  BBelgeNo INTEGER, BTipi TEXT, BAçıklama TEXT, BCariKodu TEXT, BÜnvan TEXT, BAy TEXT,
  BGün TEXT, BToplam DOUBLE, BKDV DOUBLE, BYekün DOUBLE, BAçıklama1 TEXT, BAçıklama2 TEXT,
  BTarih DATETIME, Bİskonto DOUBLE, BNetToplam DOUBLE, TVar TEXT, BTevkifat TEXT,
  P TEXT, PT TEXT, S TEXT, ST TEXT
);
CREATE TABLE AFISH (
  HBelgeNo INTEGER, HStokKodu TEXT, HStokAdı TEXT, HKdvOranı TEXT, HBirim TEXT,
  HMiktar DOUBLE, HFiyat DOUBLE, HTutar DOUBLE, HKdvliTutar DOUBLE, HSatırNo INTEGER,
  Hİsk1 DOUBLE, Hİsk2 DOUBLE, Hİsk3 DOUBLE, HİskTutar DOUBLE
);

CREATE TABLE SIRSALIYEB (
  BBelgeNo INTEGER, BTipi TEXT, BAçıklama TEXT, BCariKodu TEXT, BÜnvan TEXT, BAy TEXT,
  BGün TEXT, BToplam DOUBLE, BKDV DOUBLE, BYekün DOUBLE, BAçıklama1 TEXT, BAçıklama2 TEXT,
  BTarih DATETIME, Bİskonto DOUBLE, BNetToplam DOUBLE, TVar TEXT, BTevkifat TEXT,
  P TEXT, PT TEXT, S TEXT, ST TEXT
);
CREATE TABLE SIRSALIYEH (
  HBelgeNo INTEGER, HStokKodu TEXT, HStokAdı TEXT, HKdvOranı TEXT, HBirim TEXT,
  HMiktar DOUBLE, HFiyat DOUBLE, HTutar DOUBLE, HKdvliTutar DOUBLE, HSatırNo INTEGER
);

-- Sales orders. BOnay: approval time. Lines: Kimlik numbers each line (read back by it).
CREATE TABLE SSIPARISB (
  BBelgeNo INTEGER, BTipi TEXT, BAçıklama TEXT, BCariKodu TEXT, BÜnvan TEXT, BTarih TEXT,
  BOnay TEXT, BToplam DOUBLE, BKDV DOUBLE, BYekün DOUBLE, BAçıklama1 TEXT, BAçıklama2 TEXT
);
CREATE TABLE SSIPARISH (
  Kimlik INTEGER PRIMARY KEY AUTOINCREMENT, HBelgeNo INTEGER, HSatırNo INTEGER,
  HStokKodu TEXT, HStokAdı TEXT, HKdvOranı TEXT, HBirim TEXT, HMiktar DOUBLE, HFiyat DOUBLE,
  HTutar DOUBLE, HKdvliTutar DOUBLE, HTeslimMiktar DOUBLE, HKalanMiktar DOUBLE
);
CREATE TABLE SSIPARISB_LOG (
  BBelgeNo INTEGER, BSiparisTarihi TEXT, BOnayTarihi TEXT, BHazırlanmaTarihi TEXT,
  BTeslimTarihi TEXT
);

-- Freelance receipts (serbest meslek makbuzu). BYYekün: amount in words.
CREATE TABLE SMAKBUZB (
  BBelgeNo INTEGER, BTipi TEXT, BAçıklama TEXT, BCariKodu TEXT, BÜnvan TEXT, BAy TEXT,
  BGün TEXT, BToplam DOUBLE, BKDV DOUBLE, BYekün DOUBLE, BAçıklama1 TEXT, BAçıklama2 TEXT,
  BTarih DATETIME, BStopaj DOUBLE, BNet DOUBLE, BYYekün TEXT, BTevkifat TEXT
);
CREATE TABLE SMAKBUZH (
  HBelgeNo INTEGER, HStokKodu TEXT, HStokAdı TEXT, HKdvOranı TEXT, HBirim TEXT,
  HMiktar DOUBLE, HFiyat DOUBLE, HTutar DOUBLE, HKdvliTutar DOUBLE, HSatırNo INTEGER
);

-- Saved queries: VAT base and VAT per sales invoice at 8 % and 18 %.
CREATE VIEW MMM08 AS
  SELECT HBelgeNo AS [NO], Sum(HTutar) AS MATRAH08, Sum(HTutar) * 8 / 100 AS KDV08
  FROM SFATURAH WHERE HKdvOranı = '08' GROUP BY HBelgeNo;
CREATE VIEW MMM18 AS
  SELECT HBelgeNo AS [NO], Sum(HTutar) AS MATRAH18, Sum(HTutar) * 18 / 100 AS KDV18
  FROM SFATURAH WHERE HKdvOranı = '18' GROUP BY HBelgeNo;

-- Transfer tables of the typed DataSet (DATADataSet).
CREATE TABLE NORTENIX_SATIS_FATURA_BILGI (
  BBelgeNo TEXT, BTipi TEXT, BAçıklama TEXT, BCariKodu TEXT, BÜnvan TEXT, BAy TEXT,
  BGün TEXT, BToplam TEXT, BKDV TEXT, BYekün TEXT, BAçıklama1 TEXT, BAçıklama2 TEXT
);
CREATE TABLE NORTENIX_SATIS_FATURA_HARE (
  HBelgeNo TEXT, HStokKodu TEXT, HStokAdı TEXT, HKdvOranı TEXT, HBirim TEXT, HMiktar TEXT,
  HFiyat TEXT, HTutar TEXT
);
CREATE TABLE NORTENIX_CARI (
  CariKodu TEXT, İsim1 TEXT, İsim2 TEXT, Adres1 TEXT, Adres2 TEXT, PostaKodu TEXT, İlçe TEXT,
  İl TEXT, Telefon TEXT, Fax TEXT, VergiDairesi TEXT, VergiNumarası TEXT
);
CREATE TABLE NORTENIX_STOK (
  StokKodu TEXT, GrupKodu TEXT, GrupAdı TEXT, Stokİsmi TEXT, Birim TEXT,
  "Satış KDV Oranı" TEXT, "KDV TİPİ" TEXT, "FİYAT 1" TEXT, "FİYAT 2" TEXT, "FİYAT 3" TEXT,
  "FİYAT 4" TEXT, BARKODU TEXT
);

-- Print layouts: pairs <field>_s (row, y) / <field>_k (column, x) in hundredths of an inch
-- (A4 page), y = 0 leaves a field out. BTipi_s is the layout type: FATURA_DIZAYNI has one row
-- per invoice form type '0'-'6'. not1-3/not11-13 and sabitN_n are fixed texts.
CREATE TABLE FIS_DIZAYNI (
  BTipi_s TEXT, BTipi_k INTEGER, BBelgeNo_s INTEGER, BBelgeNo_k INTEGER,
  BGün_s INTEGER, Bgün_k INTEGER, BAy_s INTEGER, Bay_k INTEGER,
  Byıl_s INTEGER, Byıl_k INTEGER, BTarih_s INTEGER, BTarih_k INTEGER,
  BCariKodu_s INTEGER, BCariKodu_k INTEGER, BÜnvan1_s INTEGER, BÜnvan1_k INTEGER,
  BÜnvan2_s INTEGER, BÜnvan2_k INTEGER, BAdres1_s INTEGER, BAdres1_k INTEGER,
  BAdres2_s INTEGER, BAdres2_k INTEGER, Bİlçe_s INTEGER, Bİlçe_k INTEGER,
  Bİl_s INTEGER, Bİl_k INTEGER, BVergiDairesi_s INTEGER, BVergiDairesi_k INTEGER,
  BVergiNo_s INTEGER, BVergiNo_k INTEGER, HStokKodu_s INTEGER, HStokKodu_k INTEGER,
  HStokAdı_s INTEGER, HStokAdı_k INTEGER, HMiktar_s INTEGER, HMiktar_k INTEGER,
  HFiyat_s INTEGER, HFiyat_k INTEGER, HTutar_s INTEGER, HTutar_k INTEGER,
  BToplam_s INTEGER, BToplam_k INTEGER, BKDV_s INTEGER, BKDV_k INTEGER,
  BYekün_s INTEGER, BYekün_k INTEGER, BYYekün_s INTEGER, BYYekün_k INTEGER,
  SevkGün_s INTEGER, SevkGün_k INTEGER, SevkAy_s INTEGER, Sevkay_k INTEGER,
  SevkYıl_s INTEGER, SevkYıl_k INTEGER, Saat_s INTEGER, Saat_k INTEGER,
  Açıklama1_s INTEGER, Açıklama1_k INTEGER, Açıklama2_s INTEGER, Açıklama2_k INTEGER,
  not1_s INTEGER, not1_k INTEGER, not2_s INTEGER, not2_k INTEGER,
  not3_s INTEGER, not3_k INTEGER, not1 TEXT, not2 TEXT,
  not3 TEXT, Stok_Birim_s INTEGER, Stok_Birim_k INTEGER, not11_s INTEGER,
  not11_k INTEGER, not12_s INTEGER, not12_k INTEGER, not13_s INTEGER,
  not13_k INTEGER, not11 TEXT, not12 TEXT, not13 TEXT,
  Stok_KDV_s INTEGER, Stok_KDV_k INTEGER, Bİskonto_s INTEGER, Bİskonto_k INTEGER,
  BNetToplam_s INTEGER, BNetToplam_k INTEGER, BTevkifat_s INTEGER, BTevkifat_k INTEGER,
  BKdv1_s INTEGER, BKdv1_k INTEGER, BKdv8_s INTEGER, BKdv8_k INTEGER,
  BKdv18_s INTEGER, BKdv18_k INTEGER, Ödeme_s INTEGER, Ödeme_k INTEGER,
  Vade_s INTEGER, Vade_k INTEGER, FiyatSayı INTEGER, OBakiye_s INTEGER,
  OBakiye_k INTEGER, FYekün_s INTEGER, FYekün_k INTEGER, ŞBakiye_s INTEGER,
  ŞBakiye_k INTEGER, sabit1_n TEXT, sabit1_s TEXT, sabit1_k TEXT,
  sabit2_n TEXT, sabit2_s TEXT, sabit2_k TEXT, sabit3_n TEXT,
  sabit3_s TEXT, sabit3_k TEXT, sabit4_n TEXT, sabit4_s TEXT,
  sabit4_k TEXT, sabit5_n TEXT, sabit5_s TEXT, sabit5_k TEXT,
  sabit6_n TEXT, sabit6_s TEXT, sabit6_k TEXT
);

INSERT INTO FIS_DIZAYNI VALUES ('0', 0, 60, 620, 90, 620, 90, 650, 90, 680, 90, 560, 60, 60, 80, 60, 100, 60, 120, 60, 140, 60, 160, 60, 160, 220, 180, 60, 180, 260, 260, 60, 260, 160, 260, 520, 260, 640, 260, 760, 880, 760, 900, 760, 920, 760, 950, 60, 120, 620, 120, 650, 120, 680, 150, 620, 980, 60, 1000, 60, 0, 0, 0, 0, 0, 0, '', '', '', 260, 440, 820, 560, 840, 560, 860, 560, 'KDV %1', 'KDV %8', 'KDV %18', 260, 400, 760, 760, 780, 760, 800, 760, 820, 760, 840, 760, 860, 760, 980, 560, 1000, 560, 2, 1040, 60, 1060, 60, 1080, 60, '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0');

CREATE TABLE FATURA_DIZAYNI (
  BTipi_s TEXT, BTipi_k INTEGER, BBelgeNo_s INTEGER, BBelgeNo_k INTEGER,
  BGün_s INTEGER, Bgün_k INTEGER, BAy_s INTEGER, Bay_k INTEGER,
  Byıl_s INTEGER, Byıl_k INTEGER, BTarih_s INTEGER, BTarih_k INTEGER,
  BCariKodu_s INTEGER, BCariKodu_k INTEGER, BÜnvan1_s INTEGER, BÜnvan1_k INTEGER,
  BÜnvan2_s INTEGER, BÜnvan2_k INTEGER, BAdres1_s INTEGER, BAdres1_k INTEGER,
  BAdres2_s INTEGER, BAdres2_k INTEGER, Bİlçe_s INTEGER, Bİlçe_k INTEGER,
  Bİl_s INTEGER, Bİl_k INTEGER, BVergiDairesi_s INTEGER, BVergiDairesi_k INTEGER,
  BVergiNo_s INTEGER, BVergiNo_k INTEGER, HStokKodu_s INTEGER, HStokKodu_k INTEGER,
  HStokAdı_s INTEGER, HStokAdı_k INTEGER, HMiktar_s INTEGER, HMiktar_k INTEGER,
  HFiyat_s INTEGER, HFiyat_k INTEGER, HTutar_s INTEGER, HTutar_k INTEGER,
  BToplam_s INTEGER, BToplam_k INTEGER, BKDV_s INTEGER, BKDV_k INTEGER,
  BYekün_s INTEGER, BYekün_k INTEGER, BYYekün_s INTEGER, BYYekün_k INTEGER,
  SevkGün_s INTEGER, SevkGün_k INTEGER, SevkAy_s INTEGER, Sevkay_k INTEGER,
  SevkYıl_s INTEGER, SevkYıl_k INTEGER, Saat_s INTEGER, Saat_k INTEGER,
  Açıklama1_s INTEGER, Açıklama1_k INTEGER, Açıklama2_s INTEGER, Açıklama2_k INTEGER,
  not1_s INTEGER, not1_k INTEGER, not2_s INTEGER, not2_k INTEGER,
  not3_s INTEGER, not3_k INTEGER, not1 TEXT, not2 TEXT,
  not3 TEXT, Stok_Birim_s INTEGER, Stok_Birim_k INTEGER, not11_s INTEGER,
  not11_k INTEGER, not12_s INTEGER, not12_k INTEGER, not13_s INTEGER,
  not13_k INTEGER, not11 TEXT, not12 TEXT, not13 TEXT,
  Stok_KDV_s INTEGER, Stok_KDV_k INTEGER, Bİskonto_s INTEGER, Bİskonto_k INTEGER,
  BNetToplam_s INTEGER, BNetToplam_k INTEGER, BTevkifat_s INTEGER, BTevkifat_k INTEGER,
  BKdv1_s INTEGER, BKdv1_k INTEGER, BKdv8_s INTEGER, BKdv8_k INTEGER,
  BKdv18_s INTEGER, BKdv18_k INTEGER, Ödeme_s INTEGER, Ödeme_k INTEGER,
  Vade_s INTEGER, Vade_k INTEGER, FiyatSayı INTEGER, OBakiye_s INTEGER,
  OBakiye_k INTEGER, FYekün_s INTEGER, FYekün_k INTEGER, ŞBakiye_s INTEGER,
  ŞBakiye_k INTEGER, sabit1_n TEXT, sabit1_s TEXT, sabit1_k TEXT,
  sabit2_n TEXT, sabit2_s TEXT, sabit2_k TEXT, sabit3_n TEXT,
  sabit3_s TEXT, sabit3_k TEXT, sabit4_n TEXT, sabit4_s TEXT,
  sabit4_k TEXT, sabit5_n TEXT, sabit5_s TEXT, sabit5_k TEXT,
  sabit6_n TEXT, sabit6_s TEXT, sabit6_k TEXT
);

INSERT INTO FATURA_DIZAYNI VALUES ('0', 0, 60, 620, 90, 620, 90, 650, 90, 680, 90, 560, 60, 60, 80, 60, 100, 60, 120, 60, 140, 60, 160, 60, 160, 220, 180, 60, 180, 260, 260, 60, 260, 160, 260, 520, 260, 640, 260, 760, 880, 760, 900, 760, 920, 760, 950, 60, 120, 620, 120, 650, 120, 680, 150, 620, 980, 60, 1000, 60, 0, 0, 0, 0, 0, 0, '', '', '', 260, 440, 820, 560, 840, 560, 860, 560, 'KDV %1', 'KDV %8', 'KDV %18', 260, 400, 760, 760, 780, 760, 800, 760, 820, 760, 840, 760, 860, 760, 980, 560, 1000, 560, 2, 1040, 60, 1060, 60, 1080, 60, '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0');

INSERT INTO FATURA_DIZAYNI VALUES ('1', 0, 60, 620, 90, 620, 90, 650, 90, 680, 90, 560, 60, 60, 80, 60, 100, 60, 120, 60, 140, 60, 160, 60, 160, 220, 180, 60, 180, 260, 260, 60, 260, 160, 260, 520, 260, 640, 260, 760, 880, 760, 900, 760, 920, 760, 950, 60, 120, 620, 120, 650, 120, 680, 150, 620, 980, 60, 1000, 60, 0, 0, 0, 0, 0, 0, '', '', '', 260, 440, 820, 560, 840, 560, 860, 560, 'KDV %1', 'KDV %8', 'KDV %18', 260, 400, 760, 760, 780, 760, 800, 760, 820, 760, 840, 760, 860, 760, 980, 560, 1000, 560, 2, 1040, 60, 1060, 60, 1080, 60, '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0');

INSERT INTO FATURA_DIZAYNI VALUES ('2', 0, 60, 620, 90, 620, 90, 650, 90, 680, 90, 560, 60, 60, 80, 60, 100, 60, 120, 60, 140, 60, 160, 60, 160, 220, 180, 60, 180, 260, 260, 60, 260, 160, 260, 520, 260, 640, 260, 760, 880, 760, 900, 760, 920, 760, 950, 60, 120, 620, 120, 650, 120, 680, 150, 620, 980, 60, 1000, 60, 0, 0, 0, 0, 0, 0, '', '', '', 260, 440, 820, 560, 840, 560, 860, 560, 'KDV %1', 'KDV %8', 'KDV %18', 260, 400, 760, 760, 780, 760, 800, 760, 820, 760, 840, 760, 860, 760, 980, 560, 1000, 560, 2, 1040, 60, 1060, 60, 1080, 60, '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0');

INSERT INTO FATURA_DIZAYNI VALUES ('3', 0, 60, 620, 90, 620, 90, 650, 90, 680, 90, 560, 60, 60, 80, 60, 100, 60, 120, 60, 140, 60, 160, 60, 160, 220, 180, 60, 180, 260, 260, 60, 260, 160, 260, 520, 260, 640, 260, 760, 880, 760, 900, 760, 920, 760, 950, 60, 120, 620, 120, 650, 120, 680, 150, 620, 980, 60, 1000, 60, 0, 0, 0, 0, 0, 0, '', '', '', 260, 440, 820, 560, 840, 560, 860, 560, 'KDV %1', 'KDV %8', 'KDV %18', 260, 400, 760, 760, 780, 760, 800, 760, 820, 760, 840, 760, 860, 760, 980, 560, 1000, 560, 2, 1040, 60, 1060, 60, 1080, 60, '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0');

INSERT INTO FATURA_DIZAYNI VALUES ('4', 0, 60, 620, 90, 620, 90, 650, 90, 680, 90, 560, 60, 60, 80, 60, 100, 60, 120, 60, 140, 60, 160, 60, 160, 220, 180, 60, 180, 260, 260, 60, 260, 160, 260, 520, 260, 640, 260, 760, 880, 760, 900, 760, 920, 760, 950, 60, 120, 620, 120, 650, 120, 680, 150, 620, 980, 60, 1000, 60, 0, 0, 0, 0, 0, 0, '', '', '', 260, 440, 820, 560, 840, 560, 860, 560, 'KDV %1', 'KDV %8', 'KDV %18', 260, 400, 760, 760, 780, 760, 800, 760, 820, 760, 840, 760, 860, 760, 980, 560, 1000, 560, 2, 1040, 60, 1060, 60, 1080, 60, '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0');

INSERT INTO FATURA_DIZAYNI VALUES ('5', 0, 60, 620, 90, 620, 90, 650, 90, 680, 90, 560, 60, 60, 80, 60, 100, 60, 120, 60, 140, 60, 160, 60, 160, 220, 180, 60, 180, 260, 260, 60, 260, 160, 260, 520, 260, 640, 260, 760, 880, 760, 900, 760, 920, 760, 950, 60, 120, 620, 120, 650, 120, 680, 150, 620, 980, 60, 1000, 60, 0, 0, 0, 0, 0, 0, '', '', '', 260, 440, 820, 560, 840, 560, 860, 560, 'KDV %1', 'KDV %8', 'KDV %18', 260, 400, 760, 760, 780, 760, 800, 760, 820, 760, 840, 760, 860, 760, 980, 560, 1000, 560, 2, 1040, 60, 1060, 60, 1080, 60, '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0');

INSERT INTO FATURA_DIZAYNI VALUES ('6', 0, 60, 620, 90, 620, 90, 650, 90, 680, 90, 560, 60, 60, 80, 60, 100, 60, 120, 60, 140, 60, 160, 60, 160, 220, 180, 60, 180, 260, 260, 60, 260, 160, 260, 520, 260, 640, 260, 760, 880, 760, 900, 760, 920, 760, 950, 60, 120, 620, 120, 650, 120, 680, 150, 620, 980, 60, 1000, 60, 0, 0, 0, 0, 0, 0, '', '', '', 260, 440, 820, 560, 840, 560, 860, 560, 'KDV %1', 'KDV %8', 'KDV %18', 260, 400, 760, 760, 780, 760, 800, 760, 820, 760, 840, 760, 860, 760, 980, 560, 1000, 560, 2, 1040, 60, 1060, 60, 1080, 60, '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0', '', '0', '0');

CREATE TABLE IRSALIYE_DIZAYNI (
  BTipi_s TEXT, BTipi_k INTEGER, BBelgeNo_s INTEGER, BBelgeNo_k INTEGER,
  BGün_s INTEGER, Bgün_k INTEGER, BAy_s INTEGER, Bay_k INTEGER,
  Byıl_s INTEGER, Byıl_k INTEGER, BTarih_s INTEGER, BTarih_k INTEGER,
  BCariKodu_s INTEGER, BCariKodu_k INTEGER, BÜnvan1_s INTEGER, BÜnvan1_k INTEGER,
  BÜnvan2_s INTEGER, BÜnvan2_k INTEGER, BAdres1_s INTEGER, BAdres1_k INTEGER,
  BAdres2_s INTEGER, BAdres2_k INTEGER, Bİlçe_s INTEGER, Bİlçe_k INTEGER,
  Bİl_s INTEGER, Bİl_k INTEGER, BVergiDairesi_s INTEGER, BVergiDairesi_k INTEGER,
  BVergiNo_s INTEGER, BVergiNo_k INTEGER, HStokKodu_s INTEGER, HStokKodu_k INTEGER,
  HStokAdı_s INTEGER, HStokAdı_k INTEGER, HMiktar_s INTEGER, HMiktar_k INTEGER,
  HFiyat_s INTEGER, HFiyat_k INTEGER, HTutar_s INTEGER, HTutar_k INTEGER,
  BToplam_s INTEGER, BToplam_k INTEGER, BKDV_s INTEGER, BKDV_k INTEGER,
  BYekün_s INTEGER, BYekün_k INTEGER, BYYekün_s INTEGER, BYYekün_k INTEGER,
  SevkGün_s INTEGER, SevkGün_k INTEGER, SevkAy_s INTEGER, Sevkay_k INTEGER,
  SevkYıl_s INTEGER, SevkYıl_k INTEGER, Saat_s INTEGER, Saat_k INTEGER,
  Açıklama1_s INTEGER, Açıklama1_k INTEGER, Açıklama2_s INTEGER, Açıklama2_k INTEGER,
  not1_s INTEGER, not1_k INTEGER, not2_s INTEGER, not2_k INTEGER,
  not3_s INTEGER, not3_k INTEGER, not1 TEXT, not2 TEXT,
  not3 TEXT, Stok_Birim_s INTEGER, Stok_Birim_k INTEGER, not11_s INTEGER,
  not11_k INTEGER, not12_s INTEGER, not12_k INTEGER, not13_s INTEGER,
  not13_k INTEGER, not11 TEXT, not12 TEXT, not13 TEXT,
  Stok_KDV_s INTEGER, Stok_KDV_k INTEGER, Bİskonto_s INTEGER, Bİskonto_k INTEGER,
  BNetToplam_s INTEGER, BNetToplam_k INTEGER, BTevkifat_s INTEGER, BTevkifat_k INTEGER,
  BKdv1_s INTEGER, BKdv1_k INTEGER, BKdv8_s INTEGER, BKdv8_k INTEGER,
  BKdv18_s INTEGER, BKdv18_k INTEGER, Ödeme_s INTEGER, Ödeme_k INTEGER,
  Vade_s INTEGER, Vade_k INTEGER, Boş_s INTEGER, Boş_k INTEGER
);

INSERT INTO IRSALIYE_DIZAYNI VALUES ('0', 0, 60, 620, 90, 620, 90, 650, 90, 680, 90, 560, 60, 60, 80, 60, 100, 60, 120, 60, 140, 60, 160, 60, 160, 220, 180, 60, 180, 260, 260, 60, 260, 160, 260, 520, 260, 640, 260, 760, 880, 760, 900, 760, 920, 760, 950, 60, 120, 620, 120, 650, 120, 680, 150, 620, 980, 60, 1000, 60, 0, 0, 0, 0, 0, 0, '', '', '', 260, 440, 820, 560, 840, 560, 860, 560, 'KDV %1', 'KDV %8', 'KDV %18', 260, 400, 760, 760, 780, 760, 800, 760, 820, 760, 840, 760, 860, 760, 980, 560, 1000, 560, 0, 0);
