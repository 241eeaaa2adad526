' Builds and loads the contents of the contract form from two sources: controls on the form and
' tables read through the ADODB connection conn. SözlesmeMetni fills GridSözlesmeMetni with 34
' numbered contract articles. Their wording mixes fixed Turkish text with party, date, amount and
' delivery values taken from the form's controls, so values placed there by İdareBilgial, and a
' contractor picked from the list FirmaYükle fills, appear in the generated text.
' MalzemeCinsiYükle and FirmaYükle each fill a list control from one table. SözlesmeYükle fills
' GridSözlesmeler from the sözlesmeler table, reselects the row matching the shared SözNo and
' passes that number to SözlesmeSeç. The loaders reuse recordset variables (rs, rs1) that each
' call opens, reads to the end and closes.
Imports ADODB
Partial Public Class Frm40Sözlesmeler
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the article grid from scratch in two passes. The first pass creates one row per
    ''' article and writes its article number in column 1. The second pass fills column 2 with the
    ''' title and column 3 with the body. Column 0 then gets a running row number after sorting.
    ''' </summary>
    Sub SözlesmeMetni() 'SÖzLEŞme

        ' Holds a copy of the loop counter i, which becomes the article number stored in column 1.
        Dim ir As Integer
        Dim mesaj1 As String = ""
        Dim mesaj2 As String = ""
        ' Sets both the number of rows created and the article count quoted in the signature text
        ' of article 33; changing it requires a matching Case for every new number.
        Dim maddesayısı As Integer = 34
        With GridSözlesmeMetni
            ' Clearing first means repeated calls replace the article list rather than append to
            ' it.
            .Rows.Clear()

            For i = 1 To maddesayısı
                ir = i
                ' The 1-based number of the row about to be added, so the new row sits at index
                ' rowIndex1 - 1; for the first row this is 1 and index 0.
                Dim rowIndex1 As Integer = .Rows.Count + 1
                Dim satır1 As String() = {rowIndex1.ToString}
                .Rows.Add(satır1)
                ' Val turns the integer into a Double, so column 1 holds numbers and the later
                ' sort on it orders articles numerically (9 before 10).
                .Rows(rowIndex1 - 1).Cells(1).Value = Val(ir) ' SÖZLEŞME SATIR NUMARASI 
            Next

            ' gh is the 0-based grid row and devam the 1-based article number, so row 0 gets
            ' article 1 and row 33 gets article 34.
            For gh = 0 To maddesayısı - 1
                Dim devam As Integer = gh + 1
                mesaj1 = ""
                mesaj2 = ""

                ' Each article number from 1 to 34 has its own Case; multi-part articles prefix
                ' their paragraphs with devam, e.g. article 5 produces "5.1.", "5.2." up to
                ' "5.7.".
                Select Case devam
                    Case 1 ' Sözleşmenin Tarafları
                        mesaj1 = "SÖZLEŞMENİN TARAFLARI : "
                        ' Both parties are written as province/district/name, taken from the
                        ' administration and contractor controls.
                        mesaj2 = "Bu sözleşme, bir tarafta " & txtİdareil.Text & "/" & txtİdareİlce.Text & "/" & txtİdareAdi.Text & " ile diğer tarafta " & txtYükleniciİl.Text & "/" & txtYükleniciİlce.Text & "/" & txtYükleniciAdi.Text & " arasında aşağıda yazılı şartlar dahilinde akdedilmiştir."
                    Case 2
                        mesaj1 = "TARAFLARA İLİŞKİN BİLGİLER : "
                        ' Article 2 numbers its parts 2.1 to 2.3 through devam, which matches the
                        ' fixed reference to "Madde 2.1 ve 2.2" at the end of the text.
                        mesaj2 = devam & ".1.İDARENİN ADRESİ : " & txtİdareAdres.Text & "/" & txtİdareİlce.Text & "/" & txtİdareil.Text & vbNewLine &
                            "Tel: " & txtİdareTel.Text & vbNewLine & vbNewLine &
                            "Vergi Dairesi : " & txtİdareVergiDairesi.Text & vbNewLine &
                            "Vergi No : " & txtİdareVergiNo.Text & vbNewLine & vbNewLine &
                            devam & ".2.YÜKLENİCİNİN TEBLİGAT ADRESİ : " & txtYükleniciAdres.Text & "/" & txtYükleniciİlce.Text & "/" & txtYükleniciİl.Text & vbNewLine &
                            "Tel: " & txtYükleniciTel.Text & vbNewLine & vbNewLine &
                            "Vergi Dairesi : " & txtYükleniciVergiDairesi.Text & vbNewLine &
                            "Vergi No : " & txtYükleniciVergiNo.Text & vbNewLine & vbNewLine &
                            devam & ".3. Her iki taraf Madde 2.1 ve 2.2. de belirtilen adreslerini tebligat adresleri olarak kabul etmişlerdir. "
                    Case 3
                        mesaj1 = "SÖZLEŞMEDE YER ALAN TANIMLAR : "
                        ' Both rows loops run before this one, so .Rows.Count is already 34 here
                        ' and the text points to article 34, the material list.
                        mesaj2 = "İŞ : " & txtİsadi.Text & vbNewLine & vbNewLine & "İŞ YERİ : " & txtİdareAdi.Text & vbNewLine & vbNewLine &
                            "MALZEMELER : Madde " & .Rows.Count & " de yer alan malzemeleri" & vbNewLine & vbNewLine &
                            "YÜKLENİCİ : " & txtYükleniciAdi.Text & vbNewLine & vbNewLine &
                            "DENETİM : İdare tarafından Malzemenin denetimi ve kabul işlemleri için görevlendirilmiş en az 3 kişiden oluşan Muayene Kabul komisyonu tarafından yapılacaktır." & vbNewLine & vbNewLine &
                            "MUAYENE VE KABUL BELGESİ : Komisyonun incelemesi sonucu verilen, kabul ya da redde ilişkin değerlendirmeyi içeren belgeyi" & vbNewLine & vbNewLine &
                            "TEKLİF : Yüklenicinin İdareye sunduğu teklifi mektubunu" & vbNewLine & vbNewLine &
                            "KABUL : İşlerin tamamlanıp Muayene Kabul komisyonun incelemesi sonucu verilen belgeyi" & vbNewLine & vbNewLine &
                            "ifade eder. "
                    Case 4
                        mesaj1 = "SÖZLEŞMENİN KONUSU : "
                        mesaj2 = txtKonu.Text
                    Case 5
                        mesaj1 = "MALZEMENİN BEDELİ : "
                        ' As in article 3, .Rows.Count evaluates to 34 and refers the price to the
                        ' material list in article 34; txtSözlesmeTutari and txtFazlaAlımOranı are
                        ' inserted as typed, with no number formatting.
                        mesaj2 = devam & ".1. Malzeme Bedeli, Madde " & .Rows.Count & " de belirtilen Malzeme Listesinde belirtilmiştir." & vbNewLine & vbNewLine &
                            devam & ".2. İdare sözleşme süresince Yüklenici firmadan en fazla " & txtSözlesmeTutari.Text & " TL lık malzeme alımı yapacaktır." & vbNewLine & vbNewLine &
                            devam & ".3. İdare; sözleşme süresince " & txtSözlesmeTutari.Text & " TL lık malzemeden istediği kadarını almaya tek başına yetkilidir." & vbNewLine & vbNewLine &
                            devam & ".4. İdarenin " & txtSözlesmeTutari.Text & " TL nin altında alım yapması durumunda, aldığı malzeme kadar ödeme yapacaktır, Yüklenici firma alımı gerçekleşmeyen malzemeler için maddi talepte bulunamaz ve alımı gerçekleşmeyen malzeme için ödeme yapılamaz." & vbNewLine & vbNewLine &
                            devam & ".5. Yüklenici firmanın teklif mektubunda malzemeler için verdiği Birim fiyatlar üzerinden alım yapılacaktır." & vbNewLine & vbNewLine &
                            devam & ".6. Malzeme alımı " & txtSözlesmeTutari.Text & " TL yi geçmesi durumunda, İdare " & txtSözlesmeTutari.Text & " TL nin %" & txtFazlaAlımOranı.Text & " 'i kadar fazladan malzeme alımı yapabilir." & vbNewLine & vbNewLine &
                            devam & ".7. Fiyatlara KDV dahil değildir."
                    Case 6
                        mesaj1 = "SÖZLEŞME BEDELİNE DAHİL OLAMAYAN GİDERLER :"
                        mesaj2 = devam & ".1.Taahhüdün (ilave işler nedeniyle meydana gelebilecek artışlar dahil) yerine getirilmesine ilişkin işler sözleşme bedeline dahil değildir." & vbNewLine & vbNewLine &
                            devam & ".2. İlgili mevzuatı uyarınca hesaplanacak Katma Değer Vergisi sözleşme bedeline dahil olmayıp idare tarafından yükleniciye ödenecektir."
                    Case 7
                        mesaj1 = "DİĞER GİDERLER :"
                        mesaj2 = "Vergi, Resim ve Harçlar ile Sözleşmeyle İlgili Diğer Giderler Yüklenici firmayı aittir."
                    Case 8
                        mesaj1 = "İŞİN BAŞLAMA VE BİTİŞ TARİHİ:"
                        ' ToShortDateString formats the picker dates using the current culture's
                        ' short date pattern.
                        mesaj2 = "İşin Başlama Tarihi : " & DTbasTarih.Value.ToShortDateString & vbNewLine &
                            "İşin Bitiş Tarihi   : " & DTbitTarih.Value.ToShortDateString
                    Case 9
                        mesaj1 = "SÖZLEŞMENİN SÜRESİ: "
                        ' txtSüre is inserted as entered; nothing here checks it against the start
                        ' and end dates of article 8.
                        mesaj2 = "Sözleşmenin süresi, işe başlama tarihinden itibaren " & txtSüre.Text & " GÜNDÜR."
                    Case 10
                        mesaj1 = "MALZEME TESLİM ALMA YERİ VE ŞEKlİ :"
                        ' txtTeslimatAdresi is pre-filled by İdareBilgial from the administration
                        ' address, but holds whatever the control contains when this runs.
                        mesaj2 = devam & ".1. Malzemenin Teslim Yeri : " & txtTeslimatAdresi.Text & vbNewLine & vbNewLine &
                            devam & ".2. Teslim Şekli: " & txtTeslimSekli.Text
                    Case 11
                        mesaj1 = "ÖDEME YERİ VE ŞARTLARI: "
                        ' The administration name is followed directly by the suffix "ce" to form
                        ' the Turkish place phrase.
                        mesaj2 = devam & ".1. Ödeme Yeri: Sözleşme bedeli karşılığında yapılacak her türlü ödeme " & txtİdareAdi.Text & "ce yapılacaktır." & vbNewLine & vbNewLine &
                            devam & ".2.Ödeme Koşulları ve Zamanı: Ödemeler fatura kesilerek aylık olarak yapılacaktır."
                    Case 12
                        mesaj1 = "AVANS VERİLMESİ ŞARTLARI VE MİKTARI: "
                        mesaj2 = "Bu iş için avans verilmeyecektir."
                    Case 13
                        mesaj1 = "FİYAT FARKI: "
                        mesaj2 = devam & ".1. Yüklenici, sözleşme süresince, sözleşmenin tamamen ifasına kadar vergi, resim, harç ve benzeri mali yükümlülüklerde artışa gidilmesi veya yeni mali yükümlülüklerin ihdası gibi nedenlerle fiyat farkı verilmesi talebinde bulunamaz." & vbNewLine & vbNewLine &
                            devam & ".2. Bu İş için fiyat farkı ödenmeyecektir."
                    Case 14
                        mesaj1 = "ALT YÜKLENİCİLERE İLİŞKİN BİLGİLER VE SORUMLULUKLAR: "
                        mesaj2 = "Bu iş için Alt Yüklenici olmayacaklar."
                    Case 15
                        mesaj1 = "GECİKME CEZASI: "
                        mesaj2 = devam & ".1.  İdare tarafından Malzeme zamanında teslim edilmediği takdirde geçen her takvim günü için Yükleniciye yapılacak ödemelerden sözleşme bedeli üzerinden %10 oranında gecikme cezası kesilecektir." & vbNewLine & vbNewLine &
                            devam & ".2. Gecikme cezası Yükleniciye ayrıca protesto çekmeye gerek kalmaksızın ödemelerden kesilir. Bu cezanın ödemelerden karşılanamaması halinde Yükleniciden ayrıca tahsil edilir." & vbNewLine & vbNewLine &
                            devam & ".3. Bu gecikme ihtarının Yükleniciye tebliğinden itibaren 10 günü geçtiği takdirde İdare Sözleşmeyi feshedecektir. "
                    Case 16
                        mesaj1 = "SÜRE UZATIMI VERİLEBİLECEK HALLER VE ŞARTLARI: "
                        mesaj2 = "Bu İş için süre uzatımı verilmez."
                    Case 17
                        mesaj1 = "SÖZLEŞMENİN DEVİR ŞARTLARI: "
                        mesaj2 = "Sözleşme devredilemez."
                    Case 18
                        mesaj1 = "SÖZLEŞMEDE DEĞİŞİKLİK YAPILMASI: "
                        mesaj2 = "Sözleşmede değişiklik yapılamaz."
                    Case 19
                        mesaj1 = "YÜKLENİCİNİN YÜKÜMLÜLÜKLERİ: "
                        mesaj2 = devam & ".1.Yüklenicinin Genel Yükümlülükleri: Yüklenici, işlere gereken özen ve ihtimamı göstermeyi, sözleşme konusu işi sözleşme ve ihale dokümanlarına göre belirlenen süre, oluşabilecek kusurları sözleşme hükümlerine uygun olarak gidermeyi kabul ve taahhüt eder.  Yüklenici, üstlenmiş olduğu İşe ilişkin İdarenin uyarı ve talimatlarına uymayarak, burada belirtilen yükümlülüklerin ihlal edilmesi halinde yüklenici, İdarenin tüm zararlarını karşılamak zorundadır." & vbNewLine & vbNewLine &
                            devam & ".2. Güvenlik Önlemleri; " & vbNewLine &
                            "   Yüklenici;" & vbNewLine &
                            "     (a) İşle ilgili olarak uyulması gereken tüm güvenlik kurallarına uymayı, kabul eder." & vbNewLine &
                            "     (b) İşyerinin ve bu iş nedeniyle kendisine tevdi edilen her türlü donanım, malzeme, araç gereç ile bilgi ve belgelerin güvenliğinin sağlanması için her türlü tedbiri almayı, kabul eder." & vbNewLine & vbNewLine &
                            devam & ".3. Gizlilik: Yüklenici, İşle bağlantılı olarak elde ettiği her tür bilgi ve dokümanı özel ve gizli tutacak ve Sözleşmenin yerine getirilmesi amaçları için gerekebilecek haller dışında, İdarenin önceden yazılı izni olmaksızın Sözleşmeye ait her hangi bir detayı ifşa etmeyecek veya yayınlamayacaktır. Türk yargı mercilerinin kararları saklı kalmak kaydıyla Sözleşmenin amaçları doğrultusunda her hangi bir ifşa veya yayınlama gerekliliği konusunda bir uyuşmazlık ortaya çıkarsa İdarenin bu konudaki kararı nihai olacaktır."
                    Case 20
                        mesaj1 = "EĞİTİM: "
                        mesaj2 = "İş için idare ve Personelin eğitimi Yüklenici firma tarafından ücretsiz yapılacaktır."
                    Case 21
                        mesaj1 = "REKLAM YASAĞI: "
                        mesaj2 = "Yüklenici, İdare tarafından yazılı olarak izin verilmediği sürece, Yaptığı İş ile ilgili olarak İdarenin adını broşür veya herhangi bir tanıtım vasıtasında kullanamaz, ilan edemez."
                    Case 22
                        mesaj1 = "YÜKLENİCİNİN TAZMİN SORUMLULUĞU: "
                        mesaj2 = "Yüklenici, taahhüdü çerçevesinde kusurlu veya standartlara uygun İş, teslimi taahhüdün sözleşme hükümlerine uygun olarak yerine getirilmemesi ve benzeri nedenlerle ortaya çıkan zarar ile üçüncü kişilere, çevreye veya İdare personeline verilen zarar ve ziyanlardan doğrudan sorumludur. Ayrıca haklarında 4735 sayılı Kanunun 27 inci maddesi hükümleri uygulanır."
                    Case 23
                        mesaj1 = "SÖZLEŞME KAPSAMINDA YAPTIRILABİLECEK İLAVE İŞLER: "
                        mesaj2 = "İlave İş yaptırılamaz."
                    Case 24
                        mesaj1 = "BİLDİRİLER, OLURLAR, ONAYLAR, BELGELER VE TESPİTLER: "
                        mesaj2 = ": İdare ve Yüklenici arasındaki her tür iletişim yazılı yapılacaktır. Sözleşmeye göre taraflardan birinin İşin yürütülmesi ilişkin bir izin, onay, belge, olur verilmesi veya tespit yapılması ihbar, çağrı veya davette bulunması gerektiğinde bu işlemler taraflar aksini kararlaştırmadıkça yazılı olacaktır."
                    Case 25
                        mesaj1 = "YÜKLENİCİNİN VEKİLİ: "
                        mesaj2 = "Yüklenici bu sözleşmeden kaynaklanan yükümlülüklerini yerine getirirken vekil atayamaz. "
                    Case 26
                        mesaj1 = "DENETİM, MUAYENE VE KABUL İŞLEMLERİ: "
                        mesaj2 = "Muayene ve Kabul Komisyonu tarafından yapılacaktır."
                    Case 27
                        mesaj1 = "ÖDEME BELGELERİNİN DÜZENLENMESİ: "
                        mesaj2 = devam & ".1. Yüklenicinin yapacağı İş için Yüklenici hazır bulunması ile Muayene ve Kabul komisyonu tarafından; her kontrolde yapılan işin Sözleşme uygunluğu, bir kabul tutanağı ile tespit edilir. Tutanak sonucunda Muayene ve Kabul komisyonu İşin özelliklerine uygunluğu ile varsa hatalı ve kusur belirtir. Muayene ve Kabul Komisyonu burada yazılanlarla sınırlı olmaksızın varsa ilave görüşlerine de sözleşme çerçevesinde komisyonun görev ve yetkileri dahilinde raporunda yer verir." & vbNewLine & vbNewLine &
                            devam & ".2. İdare, kabule ilişkin belgeyi ödeme belgesinin eki yapmak suretiyle İşin bedelinin ödenmesine ilişkin mevzuatına uygun bir ödeme belgesi düzenleyerek ödeme işlemlerini başlatır."
                    Case 28
                        mesaj1 = "SÖZLEŞMENİN FESHİ VE TASFİYESİ: "
                        ' The fixed reference to clause 28.1 in paragraph 1.3 matches only while
                        ' this article remains number 28.
                        mesaj2 = devam & ".1. İdarenin Sözleşmeyi Feshetmesi; " & vbNewLine & vbNewLine &
                            devam & ".1.1. Aşağıda belirtilen hallerde idare sözleşmeyi fesheder:" & vbNewLine & vbNewLine &
                            "    (a) Yüklenicinin taahhüdünü ihale dokümanı ve sözleşme hükümlerine uygun olarak yerine getirmemesi veya İşin süresinde yapmaması üzerine, bu sözleşmenin gecikme cezasını düzenleyen maddesinde belirlenen oranda gecikme cezası uygulanmak üzere, İdarenin yirmi (20) günden az olmamak kaydıyla bu sözleşmede belirlediği süreyi içeren ve nedenleri açıkça belirtilen ihtarına rağmen aynı durumun devam etmesi, " & vbNewLine &
                            vbNewLine &
                            "     (b) Sözleşmenin uygulanması sırasında yüklenicinin 4735 sayılı Kanunun 25 inci maddesinde sayılan yasak fiil veya davranışlarda bulunduğunun tespit edilmesi, hallerinde, ayrıca protesto çekmeye gerek kalmaksızın sözleşme feshedilir." & vbNewLine &
                            devam & ".1.2. Döner sermayenin kapatılması durumunda, idare tek taraflı olarak sözleşmeyi fesheder." & vbNewLine & vbNewLine &
                            devam & ".1.3. Yüklenici firma 28.1 maddesinden dolayı sözleşmenin feshedilmesi durumunda idareden hiçbir maddi hak talep edemez." & vbNewLine & vbNewLine &
                            devam & ".2. Yüklenicinin Sözleşmeyi Feshetmesi: Yüklenicinin İşi yasal bir gerekçesi olmadan feshi işlemi yapamaz. Yüklenici Feshi işlemi yaparsa idarenin her türlü yasal hakları saklıdır." & vbNewLine & vbNewLine &
                            devam & ".3. Bu tarihleri izleyen yedi gün içinde İdare tarafından fesih kararı alınır. Bu karar, karar tarihini izleyen beş gün içinde Yükleniciye bildirilir." & vbNewLine & vbNewLine &
                            devam & ".4. Sözleşmenin feshi nedeniyle idarenin uğradığı zarar ve ziyan Yükleniciye tazmin ettirilir. İdare fesih işleminden sonra işi 4734 sayılı Kanunda belirlenen usullerden uygun olan biri ile ihale etmekte serbesttir. Geri kalan işlerin başka bir yükleniciye ihalesinden dolayı, Yüklenici hiçbir hak iddiasında bulunamaz." & vbNewLine & vbNewLine &
                            devam & ".5. Fesih Halinde Yapılacak İşlemler: Sözleşmenin feshi halinde, Yüklenici İşyerini terk eder. İdare tarafından istenilen malzemeleri, araçları, tüm evrak ve belgeleri, İş için yaptırdığı tasarım ve çizimleri, İdareye yazılı bir tutanakla teslim eder. Yüklenici, sözleşmeleri, İşyerinin korunması ve alınması gereken güvenlik önlemleri konularında İdarenin vermiş olduğu makul talimatları derhal yerine getirir. Sözleşmenin feshi halinde, İdarenin İşi başka bir yükleniciye tamamlatması halinde, Yüklenicinin belgelerini kullanabilir. Bu durumda, Yüklenici herhangi bir hak iddia edemez." & vbNewLine & vbNewLine &
                            devam & ".6. İdare, hata ve eksikler varsa, İdare tarafından yapılacak masraflar belirleninceye kadar Yükleniciye yapacağı ödemeleri durdurma hakkına sahiptir."
                    Case 29
                        mesaj1 = "YÜKLENİCİNİN İFLASI: "
                        mesaj2 = "Yüklenicinin iflas etmesi halinde, sözleşme feshedilerek yasaklama hariç yüklenici hakkında 4735 sayılı Kanunun 20 ve 22 inci maddelerine göre işlem yapılır."
                    Case 30
                        mesaj1 = "YÜKLENİCİNİN CEZA SORUMLULUĞU: "
                        mesaj2 = "İş tamamlandıktan ve kabul işlemi yapıldıktan sonra tespit edilmiş olsa dahi 4735 sayılı Kanunun 25 inci maddesinde belirtilen fiil veya davranışlardan Türk Ceza Kanununa göre suç teşkil eden fiil veya davranışlarda bulunan Yüklenici ile o işteki ortak veya vekilleri hakkında Türk Ceza Kanunu hükümlerine göre ceza kovuşturması yapılmak üzere yetkili Cumhuriyet Savcılığına suç duyurusunda bulunulur. Bu kişiler hakkında bir cezaya hükmedilmesi halinde, 4735 sayılı Kanunun 27 inci maddesi hükmü uygulanır."
                    Case 31
                        mesaj1 = "YÜRÜRLÜK: "
                        ' The effective date is the work start date from DTbasTarih, the same date
                        ' used in articles 8 and 33.
                        mesaj2 = "Bu sözleşme " & DTbasTarih.Value.ToShortDateString & " tarihinde yürürlüğe girer."
                    Case 32
                        mesaj1 = "DAMGA VERGİSİ : "
                        mesaj2 = "Ödemelerden  %0948 damga vergisi kesildikten sonra kalan tutar üzerinden ödeme yapılacaktır."
                    Case 33
                        mesaj1 = "İMZA:"
                        ' The article count comes from maddesayısı, so the text says 34 articles
                        ' as long as that value and the Case list agree.
                        mesaj2 = "Bu sözleşme " & maddesayısı & " maddeden ibaret olup, İdare ve Yüklenici tarafından tam olarak okunup anlaşıldıktan sonra " & DTbasTarih.Value.ToShortDateString & " tarihinde 2 (İki) nüsha olarak imza altına alınmış ve 1 (bir) nüshası idarede  1 (Bir)  nüshası yüklenicide alıkonulmuştur."
                    Case 34
                        mesaj1 = "MALZEME LİSTESİ: "
                        mesaj2 = "Malzeme Listesi aşağıdaki gibidir."
                End Select

                ' Every row gets its title and body written, and both variables were reset to
                ' empty at the top of the iteration, so a number without a Case would show blank
                ' cells.
                .Rows(gh).Cells(2).Value = mesaj1
                .Rows(gh).Cells(3).Value = mesaj2
            Next
            ' Sorting on the numeric article column keeps the rows in article order 1 to 34, even
            ' if the grid was re-sorted by another column earlier.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)


            ' After the sort, column 0 is overwritten with consecutive numbers 1, 2, 3 in
            ' displayed order, replacing the values set when the rows were added.
            For kk = 0 To .Rows.Count - 1

                GridSözlesmeMetni.Rows(kk).Cells(0).Value = kk + 1
            Next
        End With
    End Sub
    ''' <summary>
    ''' Copies the values named Kurum* into the administration controls read by the article text in
    ''' articles 1, 2, 3 and 11.
    ''' </summary>
    Sub İdareBilgial()
        txtİdareAdi.Text = KurumAdı
        txtİdareil.Text = Kurumili
        txtİdareİlce.Text = Kurumilçe
        txtİdareAdres.Text = KurumAdres
        txtİdareTel.Text = KurumTelNo
        ' This runs after the address, district and province controls are set, so it reads the new
        ' values; an address "A", district "B" and province "C" give "A", a line break, then
        ' "B/C".
        txtTeslimatAdresi.Text = txtİdareAdres.Text & vbNewLine & txtİdareİlce.Text & "/" & txtİdareil.Text
        txtİdareVergiDairesi.Text = KurumVergiDairesi
        txtİdareVergiNo.Text = KurumVergiNo
    End Sub
    ''' <summary>
    ''' Replaces the items of CBoxCins with the cins column of every malzemecinsi row, in the order
    ''' the recordset returns them.
    ''' </summary>
    Sub MalzemeCinsiYükle()
        With CBoxCins
            .Items.Clear()

            Dim sqlcümle As String

            sqlcümle = "select * from malzemecinsi"
            rs1 = New ADODB.Recordset
            ' The dynamic cursor and optimistic lock are requested although this method only reads
            ' the rows.
            rs1.Open(sqlcümle, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' EOF and BOF are both true only for an empty recordset; the empty branch leaves the
            ' list cleared with no items.
            If rs1.EOF And rs1.BOF Then
            Else
                rs1.MoveFirst()
                Do While rs1.EOF = False

                    ' Appending "" turns a null field into an empty string, so a row with no cins
                    ' still adds an empty item.
                    .Items.Add(rs1.Fields("cins").Value & "")

                    rs1.MoveNext()
                Loop

            End If
            ' Closing and clearing rs1 means it holds no open recordset between calls.
            rs1.Close()
            rs1 = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Fills the contractor list with one "kodu-adi" entry per firma row, e.g. code 12 and name X
    ''' give "12-X"; the chosen entry's text is what articles 1 and 3 print as the contractor.
    ''' </summary>
    Sub FirmaYükle()
        With txtYükleniciAdi
            .Items.Clear()

            Dim sqlcümle As String

            sqlcümle = "select * from firma"
            rs = New ADODB.Recordset
            rs.Open(sqlcümle, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False

                    .Items.Add(rs.Fields("kodu").Value & "-" & rs.Fields("adi").Value & "")

                    rs.MoveNext()
                Loop

            End If
            ' Closing and clearing rs means it holds no open recordset when SözlesmeYükle later
            ' opens its own.
            rs.Close()
            rs = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Reloads the contract list from the sözlesmeler table. It then selects the contract whose
    ''' number equals SözNo and passes that number to SözlesmeSeç. The delete button is enabled only
    ''' when the list has at least one row.
    ''' </summary>
    Sub SözlesmeYükle() 'SÖZLEŞMELERİN LİSTESİ
        ' Disabled up front and re-enabled only when rows exist, so an empty table leaves delete
        ' unavailable.
        BtnSil.Enabled = False
        With GridSözlesmeler
            .Rows.Clear()

            Dim sqlcümle As String

            sqlcümle = "select * from sözlesmeler"
            rs = New ADODB.Recordset
            rs.Open(sqlcümle, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' One more than the current count, so each record lands at index satırNo - 1,
                    ' directly after the previous one.
                    Dim satırNo As Integer = .Rows.Count + 1
                    Dim satır As String() = {satırNo.ToString}
                    .Rows.Add(satır)
                    .Rows(satırNo - 1).Cells(1).Value = rs.Fields("ihlusulü").Value & ""
                    .Rows(satırNo - 1).Cells(2).Value = rs.Fields("sözno").Value & ""
                    ' Serial and registration numbers share one cell as "serial / registration".
                    .Rows(satırNo - 1).Cells(3).Value = rs.Fields("ihlserino").Value & " / " & rs.Fields("ihlkayıtno").Value & ""
                    .Rows(satırNo - 1).Cells(4).Value = rs.Fields("isadi").Value & ""
                    .Rows(satırNo - 1).Cells(5).Value = rs.Fields("konu").Value & ""
                    .Rows(satırNo - 1).Cells(6).Value = rs.Fields("bastarih").Value & ""
                    .Rows(satırNo - 1).Cells(7).Value = rs.Fields("bittarih").Value & ""
                    .Rows(satırNo - 1).Cells(8).Value = rs.Fields("süre").Value & ""
                    .Rows(satırNo - 1).Cells(9).Value = rs.Fields("yükleniciadi").Value & ""
                    ' A row is coloured when the text loaded from the süre field into column 8
                    ' reads exactly "SONA ERDİ".
                    If .Rows(satırNo - 1).Cells(8).Value = "SONA ERDİ" Then
                        .Rows(satırNo - 1).DefaultCellStyle.BackColor = Color.OrangeRed
                    End If
                    satırNo = satırNo + 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            ' Column 2 holds contract numbers as strings, so this sort compares text: "10" comes
            ' before "9".
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)


            ' Renumbers column 0 in the sorted order, replacing the values set during loading.
            For kk = 0 To .Rows.Count - 1

                GridSözlesmeler.Rows(kk).Cells(0).Value = kk + 1
            Next

            If GridSözlesmeler.Rows.Count > 0 Then
                BtnSil.Enabled = True
                ' An empty SözNo selects the first row. Otherwise the search keeps the index of
                ' the first row whose contract number equals SözNo.
                If SözNo = "" Then
                    Rowİndex = 0
                Else
                    ' If no row matches, Rowİndex keeps the value it had before this call.
                    For rowx = 0 To .Rows.Count - 1
                        If .Rows(rowx).Cells(2).Value = SözNo Then
                            Rowİndex = rowx
                            Exit For
                        End If
                    Next
                End If

                ' Keeps the index inside the new list; a value of 5 left from a longer list
                ' becomes 0 when only 3 rows remain.
                If Rowİndex >= .Rows.Count Then
                    Rowİndex = 0
                End If
                ' Setting the current cell selects the row in the grid; column 1 is used as the
                ' target cell.
                .CurrentCell = .Rows(Rowİndex).Cells(1)
                ' SözNo is rewritten from the selected row, so after the call it always names a
                ' contract that exists in the grid.
                SözNo = .Rows(Rowİndex).Cells(2).Value.ToString

                SözlesmeSeç(SözNo)
            End If

        End With
    End Sub

End Class
