-- Stand-in for SQL Server: sample data for the ERP's other modules (run on SERVISDB), so that the
-- service module's jobs can be tried. Users are in MASTERDB.

INSERT INTO MASTERDB..TKULDETAY (KULKOD, KULADI, KULDEPARTMAN, KULKISITKOD) VALUES
('ADMIN', N'Yönetici', N'Yönetim', ''),
('AHMET', N'Ahmet Yılmaz', N'Teknik Servis', ''),
('MEHMET', N'Mehmet Demir', N'Teknik Servis', ''),
('AYSE', N'Ayşe Kaya', N'Satış', '');

INSERT INTO CARKART (CARKOD, CARUNVAN, CARYETKILI, CARCALFLAG, CARYAZADRNO) VALUES
('120.001', N'Anadolu Makina Ltd. Şti.', N'Hasan Çelik', 1, 1),
('120.002', N'Ege Gıda A.Ş.', N'Zeynep Arslan', 1, 1),
('120.003', N'Marmara Tekstil', N'Ali Öztürk', 1, 2),
('120.004', N'Kapalı Cari Ltd.', N'Veli Kurt', 0, 1);

INSERT INTO ADRESLER (ADRMODUL, ADRKONU, ADRKOD1, ADRTIP, ADRULKE, ADRIL, ADRILCE, ADRADRES1, ADRADRES2, ADRADRES3) VALUES
(2, 1, '120.001', 1, N'Türkiye', N'Ankara', N'Çankaya', N'Atatürk Bulvarı No:100', '', ''),
(2, 1, '120.002', 1, N'Türkiye', N'İzmir', N'Konak', N'Cumhuriyet Meydanı 5', N'Kat 2', ''),
(2, 1, '120.003', 1, N'Türkiye', N'Bursa', N'Osmangazi', N'Organize Sanayi 3. Cadde', '', ''),
(2, 1, '120.003', 2, N'Türkiye', N'İstanbul', N'Kadıköy', N'Bağdat Caddesi 200', '', ''),
(2, 1, '120.004', 1, N'Türkiye', N'Ankara', N'Keçiören', N'Fatih Caddesi 12', '', '');

INSERT INTO STKBIRIM (STKBIRIMKOD) VALUES ('ADET'), ('KG'), ('MT'), ('SAAT'), ('TAKIM');

INSERT INTO STKKART (STKKOD, STKCINSI, STKBIRIM, STKCALFLAG, STKOTOCIKFIY) VALUES
('KMP-100', N'Kompresör 100 L', 'ADET', 1, 1),
('POMPA-20', N'Hidrofor Pompası 20 m', 'ADET', 1, 1),
('FLT-01', N'Hava Filtresi', 'ADET', 1, 1),
('KYS-5', N'V Kayışı 5 mm', 'MT', 1, 2),
('YAG-1', N'Kompresör Yağı', 'KG', 1, 1),
('ESKI-01', N'Kullanım Dışı Ürün', 'ADET', 0, 1);

INSERT INTO STKFIYAT (STKFIYSTKKOD, STKFIYNO, STKFIYTUTAR, STKFIYDOVKOD) VALUES
('KMP-100', 1, 1250.00, 'EURO'),
('POMPA-20', 1, 480.50, 'USD'),
('FLT-01', 1, 150.00, 'TL'),
('KYS-5', 1, 40.00, 'TL'),
('KYS-5', 2, 35.75, 'TL'),
('YAG-1', 1, 220.00, 'TL');

INSERT INTO HIZMET (HIZKOD, HIZADI, HIZBIRIM, HIZBRMFIYAT, HIZFIYDOVKOD, HIZGENKDVNO) VALUES
('SRV-ISC', N'Servis İşçiliği', 'SAAT', 750.00, 'TL', 1),
('SRV-YOL', N'Yol Ücreti', 'ADET', 500.00, 'TL', 1),
('SRV-BKM', N'Periyodik Bakım', 'ADET', 100.00, 'EURO', 1);

INSERT INTO DOVIZ (DOVKOD, DOVADI) VALUES ('TL', N'Türk Lirası'), ('USD', N'Amerikan Doları'), ('EURO', 'Euro');

INSERT INTO BOLGE (BOLGEULKE, BOLGEIL, BOLGEILCE) VALUES
(N'Türkiye', N'Ankara', N'Çankaya'),
(N'Türkiye', N'Ankara', N'Keçiören'),
(N'Türkiye', N'İstanbul', N'Kadıköy'),
(N'Türkiye', N'İstanbul', N'Beşiktaş'),
(N'Türkiye', N'İzmir', N'Konak'),
(N'Türkiye', N'Bursa', N'Osmangazi'),
(N'Almanya', N'Berlin', N'Mitte');

INSERT INTO TBASLIK (BASMODUL, BASSAHA1, BASSAHA2, BASSAHA3, BASSAHA4, BASSAHA5) VALUES
(40, N'Bölge', N'Proje', N'Sözleşme', N'Kaynak', N'Grup'),
(42, N'Ürün Grubu', N'Arıza Grubu', N'Öncelik', '', '');

INSERT INTO OZKOD (OZKODMODUL, OZKODSIRA, OZKOD, OZKODACIKLAMA) VALUES
(40, 1, 'MARMARA', N'Marmara Bölgesi'),
(40, 1, 'IC-ANADOLU', N'İç Anadolu Bölgesi'),
(40, 2, 'PRJ-01', N'Fabrika Yenileme'),
(40, 3, 'SZL-A', N'Yıllık Bakım Sözleşmesi'),
(40, 4, 'TELEFON', N'Telefon'),
(40, 5, 'KURUMSAL', N'Kurumsal Müşteri'),
(42, 11, 'KOMPRESOR', N'Kompresörler'),
(42, 12, 'MEKANIK', N'Mekanik Arıza'),
(42, 13, 'ACIL', N'Acil');

INSERT INTO SIPFISTIP (FISTIPNO, FISTIPADI, FISTIPCINS) VALUES
(1, N'Satış Siparişi', 2),
(2, N'Servis Parça Siparişi', 2),
(3, N'Alış Siparişi', 1);

INSERT INTO DIZAYN (DIZMODUL, DIZADI) VALUES
(40, N'Servis Formu'),
(41, N'Servis İrsaliyesi');

INSERT INTO TSERVISTANSERINO (TARIH, SERINO, STKKOD, STKCINS, CARKOD, CARUNVAN, ACIKLAMA1, ACIKLAMA2, ACIKLAMA3, OZKOD1, OZKOD2, OZKOD3) VALUES
('20240115', 'KMP2024001', 'KMP-100', N'Kompresör 100 L', '120.001', N'Anadolu Makina Ltd. Şti.', N'Kurulum yapıldı', '', '', '', '', ''),
('20240220', 'KMP2024002', 'KMP-100', N'Kompresör 100 L', '120.002', N'Ege Gıda A.Ş.', '', '', '', '', '', ''),
('20240310', 'PMP2024001', 'POMPA-20', N'Hidrofor Pompası 20 m', '120.003', N'Marmara Tekstil', '', '', '', '', '', '');
