''' <summary>
''' Every field holds exactly three texts in a fixed order: index 0 Hebrew, index 1 English, index 2
''' Arabic. gTrans depends on both that order and that length, so an entry must keep all three slots
''' even when one text is left empty.
''' </summary>
Module Trans    
    ''' <summary>
    ''' The seven dd entries use a Hebrew letter in slot 0 and the digits 1 to 7 in the English and
    ''' Arabic slots.
    ''' </summary>
    Public dd1 As String() = {"א", "1", "1"}
    ''' <summary>
    ''' Slots 1 and 2 of every dd entry hold the same digit, so for these seven fields the English
    ''' and Arabic results cannot differ. For example, gTrans(dd2, 1) returns "ב", while gTrans(dd2,
    ''' 0) and gTrans(dd2, 2) both return "2".
    ''' </summary>
    Public dd2 As String() = {"ב", "2", "2"}
    Public dd3 As String() = {"ג", "3", "3"}
    Public dd4 As String() = {"ד", "4", "4"}
    Public dd5 As String() = {"ה", "5", "5"}
    Public dd6 As String() = {"ו", "6", "6"}
    ''' <summary>
    ''' dd1 to dd6 hold the letters א to ו in sequence, but dd7 holds ש in its Hebrew slot. So
    ''' gTrans(dd7, 1) returns "ש" and gTrans(dd7, 0) returns "7".
    ''' </summary>
    Public dd7 As String() = {"ש", "7", "7"}

    ''' <summary>
    ''' Code reaches each entry through its field, not by position, so declaration order has no
    ''' effect on lookups. Most entries follow Hebrew alphabetical order, but several, such as
    ''' בחר_אייקון and צלצול_התחלה, do not. Searching the whole list before adding an entry avoids
    ''' creating a second array for a text that already exists.
    ''' </summary>
    Public אודות As String() = {"אודות", "About", "من نحن"}
    ''' <summary>
    ''' The Hebrew text ends with a space that the English and Arabic texts lack. Anything joined
    ''' after this text is therefore spaced differently per language.
    ''' </summary>
    Public אזור_ As String() = {"אזור ", "area", "منطقه"}
    ''' <summary>
    ''' All arrays are built by the module's shared initialization before any member of Trans is
    ''' first used. No initializer reads another field, so the order of the declarations cannot
    ''' leave any field referring to Nothing when gTrans reads it.
    ''' </summary>
    Public אזור_התרעה As String() = {"אזור התרעה", "Warning area", "منطقة الإنذار"}
    ''' <summary>
    ''' These fields are Public and not ReadOnly, and array elements can be assigned. Code anywhere
    ''' in the program can therefore swap a whole array or overwrite one of its texts, and every
    ''' later gTrans call on that field returns the new value.
    ''' </summary>
    Public אייקון As String() = {"אייקון", "Icon", "أيقونة"}
    Public בחר_אייקון As String() = {"בחר אייקון", "Select Icon", "حدد الرمز"}
    Public אין_קובץ_נתוני_לקוח As String() = {"אין קובץ נתוני לקוח", "No client data file", "لا يوجد ملف بيانات عميل"}
    ''' <summary>
    ''' For lang 0 and unknown codes, gTrans returns just the two words "No File". It adds nothing
    ''' to the stored text, so the wording a user sees is exactly what is written in the chosen
    ''' slot.
    ''' </summary>
    Public אין_קובץ_רישיון As String() = {"אין קובץ רישיון", "No File", "ملف الترخيص غير متوفر"}
    Public אין_קוד_לקוח As String() = {"אין קוד לקוח", "Client code is missing", "رمز الزبون غير متوفر"}
    Public אין_שם As String() = {"אין שם", "No Name", "لا يوجد اسم"}
    Public אין_שם_איש_קשר As String() = {"אין שם איש קשר", "Contact name is missing", "لا يوجد اسم جهة اتصال"}
    Public אין_שם_מדינה As String() = {"אין שם מדינה", "State name is missing", "لا يوجد اسم البلد"}
    Public אין_שם_מוסד As String() = {"אין שם מוסד", "Client name is missing", "لا يوجد اسم المؤوسسة"}
    Public אין_שם_עיר As String() = {"אין שם עיר", "City name is missing", "لا يوجد اسم المدينة"}
    ''' <summary>
    ''' The English and Arabic slots both contain the Latin abbreviation HFC. When a control renders
    ''' the Arabic slot, that Latin run is laid out left to right inside the right-to-left text by
    ''' the Unicode bidirectional rules, and gTrans itself does not reorder anything.
    ''' </summary>
    Public אין_תקשורת_עם_פיקוד_העורף As String() = {"אין תקשורת עם פיקוד העורף", "No Communicating with HFC", "لا التواصل HFC"}
    ''' <summary>
    ''' The Arabic text starts with a space, which is part of the returned text.
    ''' </summary>
    Public אירוע As String() = {"אירוע", "Event", " حدث"}
    Public אירועי_המוסיקה As String() = {"אירועי המוסיקה", "Music Events", "أحداث الموسيقى"}
    ''' <summary>
    ''' The Arabic text starts with a space. The asterisk is part of the text in all three slots.
    ''' </summary>
    Public איש_קשר As String() = {"איש קשר *", "contact *", " اتصال *"}
    ''' <summary>
    ''' The Arabic slot starts with a space, like אירוע, and gTrans returns that space with the
    ''' text. The Hebrew and English slots keep their commas as written.
    ''' </summary>
    Public אם_טים_וויוער_כבר_עובד_סגור_אותו_ונסה_שנית As String() = {"אם טים וויוער כבר עובד, סגור אותו ונסה שנית", "If Team Viewer already working, close it and try again", " إذا كان يعمل فريق عارض بالفعل، قم بإغلاقه وحاول مرة أخرى"}
    ''' <summary>
    ''' The English slot is empty, so gTrans returns an empty string for lang 0 and for every
    ''' unknown code.
    ''' </summary>
    Public אם_לא_נשלח_מעולם_טופס_בקשה As String() = {"אם לא נשלח מעולם טופס בקשה", "", "إذا كنت لم ترسل استمارة الطلب"}
    Public אפשרויות As String() = {"אפשרויות", "Options", "خيارات"}
    Public אשר As String() = {"אשר", "OK", "موافق"}
    Public אתה_יכול_להדביק_את_הטופס_בכל_תוכנה_אחרת As String() = {"אתה יכול להדביק את הטופס בכל תוכנה אחרת", "You can paste the form into any other software", "يمكنك لصق النموذج في أي برنامج آخر"}
    Public אתחול As String() = {"אתחול", "Restart", "البدء من جديد"}
    Public אתחול_לקוח_שני As String() = {"אתחול לקוח שני", "Restart Second Client", "اعادة تشغيل الزبون الثاني"}
    Public בדוק_מצב_רישיון As String() = {"בדוק מצב רישיון", "Check Licence", "فحص وضع الترخيص"}
    Public בדיקת_מערכת As String() = {"בדיקת מערכת", "System test", "نظام اختبار"}
    Public בחירת_מיקום_גיאוגרפי As String() = {"בחירת מיקום גיאוגרפי", "Location", "اختيار الموقع الجغرافي"}
    Public בחירת_שפת_מימשק As String() = {"בחירת שפת מימשק", "Interface Language", "اختيار اللغة"}
    Public בחירת_לוח_שנה As String() = {"בחירת לוח שנה", "Calendar selection", "اختيار التقويم"}
    ''' <summary>
    ''' The Arabic slot here holds the same text as in הצג, although the English slots differ
    ''' ("Browse" and "Show"). The two are separate arrays, so editing one text leaves the other
    ''' entry unchanged.
    ''' </summary>
    Public בחר As String() = {"בחר", "Browse", "اعرض"}
    Public בחר_הכל As String() = {"בחר הכל", "Select all", "اختر الكل"}
    Public בחר_צלצול_ידני_להשמעה_מיידית As String() = {"בחר צלצול ידני להשמעה מיידית", "Select manuel alarm file", "اختر نوع الجرس للتشغيل الفوري"}
    Public בחר_קובץ_התרעה As String() = {"בחר קובץ התרעה", "Choose File warning", "اختيار ملف التنبيه"}
    Public בחר_תיקייה As String() = {"בחר תיקייה", "Select Directory", "اختر مجلد"}
    Public בחר_תיקיית_מדיה As String() = {"בחר תיקיית מדיה", "Select a media folder", "حدد مجلد وسائط"}
    Public בטל_התרעות_פיקוד_העורף As String() = {"בטל התרעות פיקוד העורף", "Cancel Home Front Command Alerts", "إلغاء تنبيهات قيادة الجبهة الداخلية"}
    Public בטל As String() = {"בטל", "Cancel", "الغاء"}
    Public בצע_אקטיבציה As String() = {"בצע אקטיבציה", "Do Activation", "قم بالتفعيل"}
    Public ברירת_המחדל As String() = {"ברירת המחדל", "Default", "افتراضي"}
    Public גודל_הגופן As String() = {"גודל הגופן", "Font Size", "حجم الخط"}
    ''' <summary>
    ''' The English slot "Event" matches the English slot of אירוע, but the Hebrew and Arabic slots
    ''' differ. The two fields therefore give equal results only for lang 0 and for unknown codes.
    ''' </summary>
    Public האירוע As String() = {"האירוע", "Event", "هدف"}
    Public האירוע_המסומן_ימחק As String() = {"האירוע המסומן ימחק", "The marked event will be deleted", "سيتم حذف الحدث المحدد"}
    Public האירועים_המסומנים_ימחקו As String() = {"האירועים המסומנים ימחקו", "The marked events will be deleted", "سيتم حذف الأحداث المميزة"}
    ''' <summary>
    ''' All three slots end with a question mark, which is stored as part of each text. gTrans
    ''' returns it unchanged and does no punctuation handling for right-to-left languages.
    ''' </summary>
    Public האם_ברצונך_לשמור_את_קובץ_האירועים As String() = {"האם ברצונך לשמור את קובץ האירועים?", "Do you want to save Events file?", "هل تريد حفظ ملف الأحداث؟"}
    Public האם_לדמות_את_הטבלה_החדשה_לטבלה_אחרת As String() = {"האם לדמות את הטבלה החדשה לטבלה אחרת", "Simulate the new table to another table", "هل تريد محاكاة الجدول الجديد بجدول آخر"}
    Public הבקשה_נשלחה_בהצלחה As String() = {"הבקשה נשלחה בהצלחה", "Request has been successfully submitted", "تم ارسال الطلب بنجاح"}
    Public הדבק As String() = {"הדבק", "Paste", "لصق"}
    Public הדבק_מאפייני_האירוע As String() = {"הדבק מאפייני האירוע", "Paste event properties", "لصق خصائص الحدث"}
    Public הודעות_חירום As String() = {"הודעות חירום", "Emergency Sound", "رسالة طوارئ"}
    Public הודעות_לשעת_חירום As String() = {"הודעות לשעת חירום", "Emergency Messages", "رسائل الطوارئ"}
    Public הוסף As String() = {"הוסף", "Add", "اضف"}
    Public הוסף_אירוע_חדש As String() = {"הוסף אירוע חדש", "Add a new event", "إضافة حدث جديد"}
    ''' <summary>
    ''' Only the Arabic slot ends with a full stop. It is returned as part of the text for lang 2,
    ''' so the three languages show different closing punctuation.
    ''' </summary>
    Public הוסף_חופשה As String() = {"הוסף חופשה", "Add holiday", "اضف عطلة."}
    Public הוסף_טבלת_אירועים As String() = {"הוסף טבלת אירועים", "Add events table", "إضافة جدول الأحداث"}
    ''' <summary>
    ''' Each slot ends with an exclamation mark stored in the text, as in הקובץ_הנבחר_ימחק.
    ''' </summary>
    Public החופשה_הנבחרת_תמחק As String() = {"החופשה הנבחרת תמחק!", "The selected vacation will be deleted!", "سيتم حذف العطلة المختارة!"}
    ''' <summary>
    ''' The Hebrew text has a trailing space, the English text has spaces at both ends and the
    ''' Arabic text has a leading one. These spaces are returned as part of the text.
    ''' </summary>
    Public החופשות_לפי_קובץ As String() = {"החופשות לפי קובץ ", " Vacations by file ", " الاجازات من قبل ملف"}
    Public החזרות As String() = {"החזרות", "Repetitions", "التكرار"}
    Public הטבלה_הנבחרת_תמחק As String() = {"הטבלה הנבחרת תמחק", "The selected table will be deleted", "سيتم حذف الجدول المحدد"}
    Public הטבלה_פעילה As String() = {"הטבלה פעילה", "Table Enable", "الجدول فعال"}
    Public הטופס_הועתק_בהצלחה_ללוח_המחשב As String() = {"הטופס הועתק בהצלחה ללוח המחשב", "The form was successfully copied to the computer board", "تم نسخ النموذج بنجاح إلى لوحة الكمبيوتر"}
    ''' <summary>
    ''' The English slot is empty, so lang 0 and unknown codes get an empty string.
    ''' </summary>
    Public הטופס_נשלח_בהצלחה As String() = {"הטופס נשלח בהצלחה", "", "تم ارسال النموذج بنجاح"}
    Public היום As String() = {"היום", "Today", "اليوم"}
    Public היום_בשבוע As String() = {"היום בשבוע", "Day of Week", "يوم بالاسبوع"}
    Public הכל As String() = {"הכל", "All", "جميع"}
    Public הלקוח_אינו_רשום As String() = {"הלקוח אינו רשום", "Status Unregistered", "الزبون غير مسجل"}
    Public המגזר_היהודי As String() = {"המגזר היהודי", "Jewish sector", "القطاع اليهودي"}
    ''' <summary>
    ''' המחיצה_אינה_קיימת and התיקייה_אינה_קיימת are separate entries whose texts differ in every
    ''' slot. The message a user sees depends on which of the two arrays the calling code passes to
    ''' gTrans.
    ''' </summary>
    Public המחיצה_אינה_קיימת As String() = {"המחיצה אינה קיימת", "Folder does not exist", "المجلد غير موجود"}
    Public המחיצה_ריקה_מקבצי_שמע As String() = {"המחיצה ריקה מקבצי שמע", "Folder does not has audio files", "المجلد لا يحتوي الملفات الصوتية"}
    Public המכתב_זהה_למכתב_הקודם As String() = {"המכתב זהה למכתב הקודם", "This letter is as last letter", "الرساله مطابقة للرسالة السابقة"}
    Public המשוב_נשלח_בהצלחה As String() = {"המשוב נשלח בהצלחה", "Feedback has been successfully submitted", "تم ارسال التغذيه الراجعه بنجاح"}
    ''' <summary>
    ''' The English and Arabic slots contain the digit 2 as fixed text, while the Hebrew slot has no
    ''' number. gTrans inserts no values, so any number shown is part of the stored string.
    ''' </summary>
    Public המתן_מספר_שניות As String() = {"המתן מספר שניות", "wait 2 seconds", "الانتظار 2 ثانية"}
    ''' <summary>
    ''' The English slot is empty, so lang 0 and unknown codes get an empty string.
    ''' </summary>
    Public הניסיון_להרשמה_הצליח As String() = {"הניסיון להרשמה הצליח", "", "تم التسجيل بنجاح"}
    Public הערות As String() = {"הערות", "Comments", "ملاحظات"}
    ''' <summary>
    ''' The English slot starts with a lowercase letter, as in זמן and מצב. gTrans does not change
    ''' case, so the text is shown with the capitalisation stored here.
    ''' </summary>
    Public העתק As String() = {"העתק", "copy", "نسخ"}
    Public העתק_מאפייני_האירוע As String() = {"העתק מאפייני האירוע", "Copy event properties", "نسخ خصائص الحدث"}
    ''' <summary>
    ''' VB string literals have no escape sequences, so the backslash is an ordinary character of
    ''' the displayed text.
    ''' </summary>
    Public הפעל_הפסק As String() = {"הפעל\הפסק", "Turn on / off", "تشغيل / إيقاف"}
    Public הצג As String() = {"הצג", "Show", "اعرض"}
    Public הצג_החכם As String() = {"הצג החכם", "Clever Sign", "العرض الذكي"}
    Public הצג_זמן_מדומה As String() = {"הצג זמן מדומה", "Enable Simulation", "تفعيل وضع المحاكاة"}
    Public הצג_כלי_עריכה As String() = {"הצג כלי עריכה", "Show Edit Tools", "اعرض أدوات التحرير"}
    Public הצג_לוח_לועזי As String() = {"הצג לוח לועזי", "Show Civil calendar", "عرض تقويم المدني"}
    Public הצג_לוח_עברי As String() = {"הצג לוח עברי", "Show Hebrew calendar", "مشاهدة العبرية التقويم"}
    Public הצג_לוח_שנה As String() = {"הצג לוח שנה", "View Calendar", "اعرض التقويم السنوي"}
    Public הצג_רשימת_טבלאות As String() = {"הצג רשימת טבלאות", "View list of tables", "عرض قائمة الجداول"}
    Public הצג_אירועי_חירום As String() = {"הצג אירועי חירום", "View emergency events", "عرض أحداث الطوارئ"}
    Public הצג_תאריך_נוכחי As String() = {"הצג תאריך נוכחי", "Show Current Date", "اعرض التاريخ الحالي"}
    Public הצליל As String() = {"הצליל", "Sound", "صوت"}
    Public הצלצול_החכם As String() = {"הצלצול החכם", "Smart Bell", "الجرس الذكي"}
    ''' <summary>
    ''' None of the three slots ends with a space or a number. Text a caller appends to this entry
    ''' needs its own separator.
    ''' </summary>
    Public הצלצול_החכם__גירסא As String() = {"הצלצול החכם - גירסא", "Smart Bell - Version", "الجرس الذكي - اصدار"}
    ''' <summary>
    ''' The Hebrew and Arabic slots repeat the product prefix and its dash from הצלצול_החכם__גירסא.
    ''' The English slot holds only the sentence, so the result for lang 0 is shorter.
    ''' </summary>
    Public הצלצול_החכם__גירסא_חדשה_זמינה_להורדה As String() = {"הצלצול החכם - גירסא חדשה זמינה להורדה", "New version available for download", "الجرس الذكي - يوجد اصدار جديد للتحميل"}
    ''' <summary>
    ''' The Arabic slot is empty, so lang 2 gets an empty string.
    ''' </summary>
    Public הצלצולים_בערב_חג_זהים_לערב_שבת As String() = {"הצלצולים בערב חג זהים לערב שבת", "Alarms on Erev Chag as Fridays", ""}
    Public הצעה_לחידוש_או_לרכישת_רישיון As String() = {"הצעה לחידוש או לרכישת רישיון", "Renew or acquire software Licence", "عرض لتجديد أو شراء رخصة"}
    ''' <summary>
    ''' The Arabic slot starts with a space that is returned with the text, and the English slot
    ''' starts in lowercase.
    ''' </summary>
    Public הקובץ As String() = {"הקובץ", "file", " ملف"}
    ''' <summary>
    ''' הקובץ_אינו_קיים and הקובץ_לא_קיים are two arrays with different English texts ("File not
    ''' exist" and "File not found"). The text shown for lang 0 depends on which field the caller
    ''' uses.
    ''' </summary>
    Public הקובץ_אינו_קיים As String() = {"הקובץ אינו קיים", "File not exist", "لا يوجد ملف"}
    ''' <summary>
    ''' The English slot has a space before its final question mark, and the Hebrew and Arabic slots
    ''' end in a question mark. All are returned exactly as stored.
    ''' </summary>
    Public הקובץ_הנבחר_הוא_מספריה_אחרת_העתק_לספריית_המדיה As String() = {"הקובץ הנבחר הוא מספריה אחרת. העתק לספריית המדיה?", "the select file is from another libary. copy to the Media directory ?", "الملف المختار موجود في دليل اخر. هل تريد النسخ في ملف الوسائط الخاص بك؟"}
    ''' <summary>
    ''' The Hebrew slot ends with a question mark, while the English and Arabic slots have none, so
    ''' the punctuation differs by language.
    ''' </summary>
    Public הקובץ_הנבחר_הוא_מספריה_אחרת_העתק_לספריית_האייקונים As String() = {"הקובץ הנבחר הוא מספריה אחרת. העתק לספריית האייקונים?", "the select file is from another libary. copy to the Icons directory", "الملف المحدد من مكتبة أخرى. نسخ إلى دليل الرموز"}
    ''' <summary>
    ''' None of the three slots ends with a question mark.
    ''' </summary>
    Public לא_נבחרה_מנגינה_האם_לאשר_למרות_זאת As String() = {"לא נבחרה מנגינה. האם לאשר למרות זאת", "No tune selected. Do confirm though", "لم يتم اختيار اللحن. لا تؤكد رغم ذلك"}
    ''' <summary>
    ''' Of the three slots, only the English one ends with a question mark.
    ''' </summary>
    Public אף_יום_לא_סומן_האם_לאשר_למרות_זאת As String() = {"אף יום לא סומן, האם לאשר למרות זאת", "No day has been marked, should I confirm despite this?", "لم يتم تحديد يوم ، هل يجب أن أؤكد على الرغم من ذلك"}
    Public שעת_הסיום_אינה_מאוחרת_משעת_ההתחלה As String() = {"שעת הסיום אינה מאוחרת משעת ההתחלה", "End time is not late from start time", "وقت الانتهاء ليس متأخرًا عن وقت البدء"}

    Public הקובץ_הנבחר_ימחק As String() = {"הקובץ הנבחר ימחק!", "The selected file will be deleted!", "سيتم حذف الملف المحدد!"}
    Public הקובץ_לא_קיים As String() = {"הקובץ לא קיים", "File not found", "الملف غير موجود"}
    Public הקלטה As String() = {"הקלטה", "Record", "تسجيل"}
    ''' <summary>
    ''' This entry, הרישיון_עומד_לפוג_בעוד and the two temporary-use entries below end with no space
    ''' and no number in any slot. A caller that joins a count or unit to them must supply the
    ''' separator itself.
    ''' </summary>
    Public הרישיון_בתוקף_עוד As String() = {"הרישיון בתוקף עוד", "The license is valid for another", "ترخيص ساري المفعول آخر"}
    Public הרישיון_עומד_לפוג_בעוד As String() = {"הרישיון עומד לפוג בעוד", "The license is about to expire", "انتهت صلاحية الترخيص"}
    Public הרישיון_פעיל As String() = {"הרישיון פעיל", "Active license", "رخصة سارية"}
    Public השווה As String() = {"השווה", "Compare", "مقارنة"}
    Public השווה_אירועים As String() = {"השווה אירועים", "Make Equal", "مقارنة الأحداث"}
    Public השווה_את_המנגינה_בכל_הצלצולים As String() = {"השווה את המנגינה בכל הצלצולים", "Compare the melody to all rings", "قارن اللحن لجميع الحلقات"}
    ''' <summary>
    ''' As with the licence entries above, no slot ends with a space, so anything joined after this
    ''' text needs its own separator.
    ''' </summary>
    Public השימוש_הזמני_הסתיים_לפני As String() = {"השימוש הזמני הסתיים לפני", "Temporary use ended before", "تم إنهاء الاستخدام المؤقت من قبل"}
    Public השימוש_הזמני_עומד_להסתיים_בעוד As String() = {"השימוש הזמני עומד להסתיים בעוד", "The use of temporary stands to be completed in", "استخدام مؤقتة يقف إلى أن يكتمل في"}
    Public השם_ארוך_מדי As String() = {"השם ארוך מדי", "the name is too long", "الاسم طويل جدا"}
    Public השם_החדש_זהה_לשם_הישן As String() = {"השם החדש זהה לשם הישן", "The new name is the same as the old name", "الاسم الجديد هو نفس الاسم القديم"}
    Public השמע_צלצול_ידני As String() = {"השמע צלצול ידני", "User Alarm Now", "الاستماع للجرس الان"}
    Public השמע_תיקיית_אודיו As String() = {"השמע תיקיית אודיו", "Play Audio Directory", "الاستماع لمجلد الصوت"}
    ''' <summary>
    ''' The English slot is a short phrase, while the Hebrew and Arabic slots are full sentences.
    ''' gTrans does not compare slots, so each language shows only what its own slot holds.
    ''' </summary>
    Public השעה_והתאריך_מוקפאים_רק_עריכת_האירועים_אפשרית As String() = {"השעה והתאריך מוקפאים, רק עריכת האירועים אפשרית", "Enable editing of Events", "تم تجميد الوقت والتاريخ، فقط تعديل ايام العطل متاح"}
    Public השעה_והתאריך_נקבעים_על_פי_השעון_הפנימי_של_המחשב_ואין_אפשרות_לשנות_אותם As String() = {"השעה והתאריך נקבעים על פי השעון הפנימי של המחשב, ואין אפשרות לשנות אותם", "The time and the date are determined according to the internal clock of the computer", "تم ضبط الوقت والتاريخ وفقا الساعة الداخلية للكمبيوتر، والتي لا يمكن تغييرها"}
    ''' <summary>
    ''' The English slot holds two sentences separated by a full stop. No line break is stored in
    ''' any slot, so any wrapping is done by whatever control displays the text.
    ''' </summary>
    Public השעה_והתאריך_נקבעים_על_פי_השעון_והלוח_של_התוכנה As String() = {"השעה והתאריך נקבעים על פי השעון והלוח של התוכנה", "The time is determined according to the representable clock. The date will determined according to the calendar", "يتم ضبط الوقت والتاريخ وفقا لساعة وتقويم البرنامج"}
    Public התוכנה_עברה_למצב_זמן_אמת As String() = {"התוכנה עברה למצב זמן אמת", "Software to transfer real-time mode", "برنامج لتحويل الوضع في الوقت الحقيقي"}
    Public התחלה As String() = {"התחלה", "Start", "بدء"}
    ''' <summary>
    ''' צלצול_התחלה and צלצול_סיום are declared next to התחלה rather than at their alphabetical
    ''' place, which has no effect on how they are found or returned.
    ''' </summary>
    Public צלצול_התחלה As String() = {"צלצול התחלה", "Start Bell", "حلقة البداية"}
    Public צלצול_סיום As String() = {"צלצול סיום", "End Bell", "حلقة النهاية"}
    Public יבא As String() = {"יבא", "Import", "استيراد"}
    ''' <summary>
    ''' התיקייה_אינה_קיימת has different texts from המחיצה_אינה_קיימת in every slot. Changing the
    ''' wording of one does not change the other.
    ''' </summary>
    Public התיקייה_אינה_קיימת As String() = {"התיקייה אינה קיימת", "Directory not exist", "مجلد غير موجود"}
    Public התיקייה_ריקה As String() = {"התיקייה ריקה", "Empty directory", "مجلد فارغ"}
    Public התכנה_תיסגר As String() = {"התכנה תיסגר", "The software will close", "يقوم البرنامج إغلاق"}
    Public התקן_השמע_אינו_זמין As String() = {"התקן השמע אינו זמין", "audio device isn't available", "جهاز الصوت غير متوفر"}
    Public התקן_השמע_לצלצולים As String() = {"התקן השמע לצלצולים", "Bell audio device", "رنين جهاز الصوت"}
    ''' <summary>
    ''' התרעות and סירנה return the same English word "Siren" and the same Arabic word, but
    ''' different Hebrew texts.
    ''' </summary>
    Public התרעות As String() = {"התרעות", "Siren", "صفارة"}
    ''' <summary>
    ''' The Arabic slot holds only the Latin letters HFC, so lang 2 returns that abbreviation with
    ''' no Arabic words.
    ''' </summary>
    Public התרעות_פקוד_העורף As String() = {"התרעות פקוד העורף", "HFC Siren", "HFC"}
    Public זמן As String() = {"זמן", "time", "الزمن"}
    Public זמן_אמת As String() = {"זמן אמת", "Real Time", "الوقت الفعلي"}
    Public זמן_האירוע As String() = {"זמן האירוע", "Event Time", "وقت الحدث"}
    ''' <summary>
    ''' זמן_ההתחלה and שעת_ההתחלה both return "Start Time" for lang 0, and זמן_הסיום and שעת_הסיום
    ''' both return "End Time". Each pair is two separate arrays, so correcting a text in one leaves
    ''' the other as it was.
    ''' </summary>
    Public זמן_ההתחלה As String() = {"זמן ההתחלה", "Start Time", "بداية الوقت"}
    Public זמן_הסיום As String() = {"זמן הסיום", "End Time", "وقت النهاية"}
    Public זמן_מדומה As String() = {"זמן מדומה", "Simulation", "محاكاة"}
    Public זמן_נוכחי As String() = {"זמן נוכחי", "Current Time", "الوقت الحالي"}
    Public ניגון_פתיחה As String() = {"ניגון פתיחה", "Opening melody", "اللحن الافتتاحي"}
    Public ניגון_סיום As String() = {"ניגון סיום", "Ending melody", "اللحن الختامي"}
    Public לוח_המחשב As String() = {"לוח המחשב", "Clipboard", "الحافظة"}
    Public העתק_מערכת_שעות_ללוח_המחשב As String() = {"העתק מערכת שעות ללוח המחשב", "Copy events to the computer board", "نسخ الأحداث إلى لوحة الكمبيوتر"}
    Public חדש As String() = {"חדש", "New", "جديد"}
    ''' <summary>
    ''' The ״ mark is an ordinary character of the text and does not end the literal. Only an ASCII
    ''' double quote would need doubling inside a VB string.
    ''' </summary>
    Public חו_ל As String() = {"חו״ל", "Overseas", "خارج البلاد"}
    Public חופשות As String() = {"חופשות", "Holidays", "ايام العطل"}
    ''' <summary>
    ''' חזרה and חזרות share the same Arabic text but differ in English ("Replay" and "Repeat").
    ''' </summary>
    Public חזרה As String() = {"חזרה", "Replay", "اعاده"}
    Public חזרות As String() = {"חזרות", "Repeat", "اعاده"}
    Public חיבור_אינטרנט As String() = {"חיבור אינטרנט", "Internet connection", "اتصال إنترنت"}
    Public חירום As String() = {"חירום", "Emergency", "طوارئ"}
    Public חיתוך As String() = {"חיתוך", "Cut Music", "قص النغمة"}
    Public חיתוך_קבצי_שמע As String() = {"חיתוך קבצי שמע", "Cut Audio Files", "قص ملفات صوتيه"}
    Public חמישי As String() = {"חמישי", "Thursday", "يوم الخميس"}
    Public טבלאות As String() = {"טבלאות", "tables", "الجداول"}
    Public טלפון_לתמיכה As String() = {"טלפון לתמיכה", "Phone support", "الدعم عبر الهاتف"}
    ''' <summary>
    ''' טען and ייבא both return "Imports" for lang 0 and unknown codes, while יבא returns "Import".
    ''' Their Hebrew and Arabic slots differ.
    ''' </summary>
    Public טען As String() = {"טען", "Imports", "تحميل"}
    Public טען_קובץ_חופשות As String() = {"טען קובץ חופשות", "Imports holidays file", "تحميل ملف ايام العطل"}
    Public ייבא As String() = {"ייבא", "Imports", "استيراد"}
    Public ייבא_טבלת_אירועים_ממקום_אחר As String() = {"ייבא טבלת אירועים ממקום אחר", "Import an event table from another location", "استيراد جدول حدث من موقع آخر"}
    Public ייבא_מערכת_שעות_מלוח_המחשב As String() = {"ייבא מערכת שעות מלוח המחשב", "Import events from the clipboard", "أحداث الاستيراد من الحافظة"}
    Public ייבא_רישיון As String() = {"ייבא רישיון", "Import Licence", "تحميل الترخيص"}
    Public ימים As String() = {"ימים", "Days", "ايام"}
    Public יציאה_אם_המשתמש_אינו_רוצה_להעתיק_לספרית_התוכנה As String() = {"יציאה אם המשתמש אינו רוצה להעתיק לספרית התוכנה", "Exit if the user does not want to copy to the software directory", "الخروج إذا كان المستخدم لا يريد النسخ لمكتبة البرنامج"}
    Public יש_בעיה_בכרטיס_הקול As String() = {"יש בעיה בכרטיס הקול", "Audio Device Problem", "يوجد مشكلة في بطاقة الصوت"}
    Public יש_בעיה_בפתיחת_הקובץ As String() = {"יש בעיה בפתיחת הקובץ", "Audio File Problem", "مشكلة في فتح الملف"}
    Public יש_תקשורת_עם_פיקוד_העורף As String() = {"יש תקשורת עם פיקוד העורף", "Communicating with HFC", "التواصل مع HFC"}
    Public ישראל As String() = {"ישראל", "Israel", "اسرائيل"}
    ''' <summary>
    ''' The Arabic slot is empty, so lang 2 gets an empty string. The Hebrew and English texts
    ''' contain double spaces that are kept as written.
    ''' </summary>
    Public ישראל_טל_089932655 As String() = {"ישראל  טל' 08-5550123", "Israel   Tel 08-5550123", ""}
    ''' <summary>
    ''' The Hebrew, English and Arabic slots each end with a question mark, and the Arabic slot uses
    ''' a Latin comma. All characters are returned as stored.
    ''' </summary>
    Public כבר_יש_קובץ_בשם_זה_האם_להחליפו As String() = {"כבר יש קובץ בשם זה, האם להחליפו?", "A file with this name exists already. Replace it?", "يوجد ملف سابق بهذا الاسم, هل تريد استبداله؟"}
    ''' <summary>
    ''' The ״ marks around the button names are plain text characters in both the Hebrew and the
    ''' Arabic slots.
    ''' </summary>
    Public כדי_לשנות_את_ימי_החופשות_לחץ_על_כפתור_מתקדם_ואח_כ_על_כפתור_ערוך As String() = {"כדי לשנות את ימי החופשות לחץ על כפתור ״מתקדם״ ואח״כ על כפתור  ״ערוך״", "To change the holiday days Click on the ״Advanced״ button and then ״Edit״", "لتغيير أيام العطل, قم بالضغط على زر ״خصائص اضافية״ ثم انقر على زر ״تعديل״"}
    Public כפתור_אתחול As String() = {"כפתור אתחול", "Show Restart Button", "زر إعادة التشغيل"}
    ''' <summary>
    ''' The ״ inside דוא״ל is an ordinary character of the Hebrew text, as noted at חו_ל. The
    ''' English and Arabic slots contain no such mark.
    ''' </summary>
    Public כתובת_דוא_ל As String() = {"כתובת דוא״ל", "E.mail Address", "عنوان البريد الالكتروني"}
    Public כתובת_דוא_ל_לא_חוקית As String() = {"כתובת דוא״ל לא חוקית", "illegal email address", "عنوان البريد الالكتروني غير صالح"}
    Public כתובת_הדוא_ל_הועתקה_ללוח_המחשב As String() = {"כתובת הדוא״ל הועתקה ללוח המחשב", "Email address has been copied to your clipboard", "تم نسخ عنوان البريد الالكتروني الى ذاكرة النصوص"}
    ''' <summary>
    ''' All three slots end with a space and an asterisk, as in איש_קשר and מספר_טלפון, and gTrans
    ''' returns them with the text.
    ''' </summary>
    Public כתובת_מייל As String() = {"כתובת מייל *", "E.mail Address *", "عنوان البريد الالكتروني *"}
    Public לא_הוקלד_שם_חדש As String() = {"לא הוקלד שם חדש", "It isn't new name", "لم يتم كتابة اسم جديد"}
    Public לא_נבחר_קובץ As String() = {"לא נבחר קובץ", "No file selected", "لم يتم تحديد ملف"}
    Public לוח_לועזי As String() = {"לוח לועזי", "Civil Calendar", "التقويم المدني"}
    Public לוח_עברי As String() = {"לוח עברי", "Hebrew Calendar", "التقويم العبري"}
    Public לוח_שנה As String() = {"לוח שנה", "Calendar", "التقويم السنوي"}
    Public לועזי As String() = {"לועזי", "Civil", "مدني"}
    Public לועזי_בלבד As String() = {"לועזי בלבד", "Civil Only", "الميلادي فقط"}
    ''' <summary>
    ''' In Windows Forms controls that treat &amp; as an access-key marker, the doubled ampersand
    ''' shows as a single &amp;. Where text is shown literally, such as in a MessageBox, both
    ''' characters appear. The Hebrew and Arabic texts here have no ampersand, so they are shown the
    ''' same way everywhere.
    ''' </summary>
    Public לועזי_ועברי As String() = {"לועזי ועברי", "Civil && Jewish", "الميلادي والعبري"}
    Public לחץ_כאן_להורדה As String() = {"לחץ כאן להורדה", "Click here to download", "اضغط هنا للتحميل"}
    Public ללא_בדיקת_התרעות As String() = {"ללא בדיקת התרעות", "Without an alert check", "دون اختبار تحذير"}
    Public ללא_בקרת_אזורים As String() = {"ללא בקרת אזורים", "Without control channel", "دون مجالات المراقبة"}
    Public ללא_התרעות As String() = {"ללא התרעות", "Without warnings", "بدون تحذيرات"}
    ''' <summary>
    ''' The Hebrew slot has a space before its comma, which is kept as written. The English slot is
    ''' a shorter phrase without the request to set the properties again.
    ''' </summary>
    Public מאפייני_הטבלה_השתנו_אנא_קבע_אותם_מחדש As String() = {"מאפייני הטבלה השתנו , אנא קבע אותם מחדש", "Table properties was changed", "لقد تغيرت خصائص الجدول، يرجى إعدادها مرة أخرى"}
    Public מאפשר_השמעת_הודעות_לזמן_חירום As String() = {"מאפשר השמעת הודעות לזמן חירום", "Allows playback messages for emergency", "السماح بتشغيل رسائل الطوارئ"}
    Public מוסיקה As String() = {"מוסיקה", "Music", "موسيقى"}
    Public מוסיקת_רקע As String() = {"מוסיקת רקע", "Background Music", "خلفيه موسيقية"}
    Public מזעור As String() = {"מזעור", "Minimize", "التصغير"}
    Public מזער_את_התוכנה As String() = {"מזער את התוכנה", "Minimize the software", "تصغير"}
    Public מחק As String() = {"מחק", "Delete", "حذف"}
    Public מחק_את_האירוע_הנבחר As String() = {"מחק את האירוע הנבחר", "Delete the selected event", "احذف الحدث المحدد"}
    Public מחק_את_טבלת_האירועים_המסומנת As String() = {"מחק את טבלת האירועים המסומנת", "Delete the highlighted table of events", "احذف جدول الأحداث المميز"}
    Public מחק_את_כל_האירועים As String() = {"מחק את כל האירועים", "Delete all events", "حذف جميع الأحداث"}
    Public מחק_את_כל_החופשות As String() = {"מחק את כל החופשות", "Delete all holidays", "حذف جميع العطل"}
    Public מחק_הכל As String() = {"מחק הכל", "Delete All", "حذف الكل"}
    Public מחק_חופשה As String() = {"מחק חופשה", "Delete holiday", "حذف عطلة"}
    Public מחק_קובץ As String() = {"מחק קובץ", "Erase File", "حذف ملف"}
    Public מידע As String() = {"מידע", "information", "معلومه"}
    Public מידע_האודיו As String() = {"מידע האודיו", "Audio information", "معلومات الصوت"}
    Public מיקרופון As String() = {"מיקרופון", "Microphone", "ميكروفون"}
    Public מספר As String() = {"מספר", "Number", "عدد"}
    Public מספר_הלקוח As String() = {"מספר הלקוח", "Customer number", "عدد العملاء"}
    Public מספר_טלפון As String() = {"מספר טלפון *", "Phone Number *", "رقم الهاتف *"}
    Public מספר_השורות_לתצוגה As String() = {"מספר השורות לתצוגה", "Display Rows Count", "عدد الصفوف المراد عرضها"}
    Public מעודכן_לתאריך As String() = {"מעודכן לתאריך", "Updated at", "صحيح لتاريخ"}
    Public מצא As String() = {"מצא", "Find", "بحث"}
    Public מצא_את_הטבלה_התואמת_לזמן_הנוכחי As String() = {"מצא את הטבלה התואמת לזמן הנוכחי", "Find the table that matches the current time", "ابحث عن الجدول الذي يطابق الوقت الحالي"}
    Public מצב As String() = {"מצב", "status", "وضع"}
    Public מצב_עריכה As String() = {"מצב עריכה", "Edit Mode", "وضع التحرير"}
    Public מצב_צלצול_מתוזמן As String() = {"מצב צלצול מתוזמן", "Timed Ring Mode", "وضع حزام موقوت"}
    Public משוב As String() = {"משוב", "Feedback", "التغذية الراجعة"}
    Public משך As String() = {"משך", "duration", "مدة"}
    ''' <summary>
    ''' The parentheses are part of the stored text in every slot.
    ''' </summary>
    Public משך_בשניות As String() = {"משך (בשניות)", "Duration (sec.)", "المدة (بالثواني)"}
    Public משך_האירוע As String() = {"משך האירוע", "Event Duration", "مدة الحدث"}
    ''' <summary>
    ''' The English slot "Duration" is capitalised, while משך returns "duration" in lowercase, so
    ''' the two entries differ for lang 0.
    ''' </summary>
    Public משך_הצלצול As String() = {"משך הצלצול", "Duration", "مدة الجرس"}
    Public מתקדם As String() = {"מתקדם", "Advanced", "متقدم"}
    Public נגן As String() = {"נגן", "player", "تشغيل"}
    Public נגן_מוסיקה As String() = {"נגן מוסיקה", "Play Folder", "تشغيل الموسيقى"}
    Public נקה As String() = {"נקה", "Clear", "مسح"}
    Public סגור As String() = {"סגור", "Close", "اغلاق"}
    Public סדר_אקראי As String() = {"סדר אקראי", "Random Order", "ترتيب عشوائي"}
    Public סדר_לפי_א_ב As String() = {"סדר לפי א״ב", "ABC Order", "ترتيب حسب الأحرف الأبجدية"}
    Public סדר_לפי_תאריך As String() = {"סדר לפי תאריך", "Date Order", "ترتيب حسب التاريخ"}
    Public סדר_המנגינות As String() = {"סדר המנגינות", "Melodies order", "ترتيب الألحان"}
    Public משך_אוטומטי As String() = {"משך אוטומטי", "Automatic duration", "المدة التلقائية"}
    Public סוג As String() = {"סוג", "Type", "اكتب"}
    ''' <summary>
    ''' The English slot "Type" matches that of סוג, while the Hebrew and Arabic slots differ
    ''' between the two entries.
    ''' </summary>
    Public סוג_הלוח As String() = {"סוג הלוח", "Type", "نوع"}
    Public סטטוס As String() = {"סטטוס", "status", "وضع"}
    Public סיום As String() = {"סיום", "End", "انتهاء"}
    Public סירנה As String() = {"סירנה", "Siren", "صفارة"}
    Public עבור_לתאריך_של_היום As String() = {"עבור לתאריך של היום", "Set current date", "الانتقال الى تاريخ اليوم"}
    Public עברי As String() = {"עברי", "Hebrew", "العبرية"}
    Public עדיפות As String() = {"עדיפות", "Priority", "أولويات"}
    Public עדיפות_ראשונה As String() = {"עדיפות ראשונה", "First Priority", "الأولوية الأولى"}
    Public עדכן_את_החופשות As String() = {"עדכן את החופשות", "Update Holidays", "تحديث العطل"}
    Public עדכן_את_התוכנה As String() = {"עדכן את התוכנה", "Update Software", "تحديث البرنامج"}
    Public עוצמה As String() = {"עוצמה", "Volume", "مستوى الصوت"}
    Public עזרה As String() = {"עזרה", "Help", "مساعدة"}
    Public על_האודיו As String() = {"על האודיו", "The audio", "الصوت"}
    ''' <summary>
    ''' The English slot has two spaces between "form" and "before", and they are returned as
    ''' written.
    ''' </summary>
    Public על_מנת_להפעיל_את_התוכנה_עליך_למלא_את_הטופס_ולשלוח As String() = {"על מנת להפעיל את התוכנה, עליך למלא את הטופס ולשלוח", "You must complete and submit the form  before running the program", "من أجل تفعيل البرنامج, عليك بملئ الأستمارة وارسالها"}
    Public על_מנת_להשאירה_עובדת_ניתן_ללחוץ_על_כפתור_מזעור As String() = {"על מנת להשאירה עובדת ניתן ללחוץ על כפתור מזעור", "To keep it working you can click the Minimize button", "للحفاظ على عمل يمكنك النقر على زر تصغير"}
    Public עצור As String() = {"עצור", "Stop", "ايقاف"}
    Public עצמת_הצליל As String() = {"עצמת הצליל", "Sound volume", "مستوى الصوت"}
    Public ערוך As String() = {"ערוך", "Edit", "تعديل"}
    Public ערוך_אירוע As String() = {"ערוך אירוע", "Edit Event", "تعديل حدث"}
    Public ערוך_את_תאריך_החופשה As String() = {"ערוך את תאריך החופשה", "Edit holiday properties", "تعديل موعد العطلة الخاصة بك"}
    Public ערוך_חופשה As String() = {"ערוך חופשה", "Edit Holiday", "تعديل موعد العطلة"}
    Public ערוך_מאפייני_האירוע As String() = {"ערוך מאפייני האירוע", "Edit event properties", "تحرير خصائص الحدث"}
    Public עריכה As String() = {"עריכה", "Editing", "تعديل"}
    Public עריכת_נתוני_הטבלה As String() = {"עריכת נתוני הטבלה", "Edit Table Properties", "تعديل بيانات الجدول"}
    ''' <summary>
    ''' gTrans returns the texts in this initializer whatever the field name suggests. The Arabic
    ''' slot ends in " -" with nothing after it, so lang 2 shows only that prefix.
    ''' </summary>
    Public פיתוח_התוכנה__חזון_שמים As String() = {"פיתוח התוכנה - אופק כחול", "Develope by Blue Horizon", "تطوير البرنامج -"}
    Public פעילות As String() = {"פעילות", "activity", "نشاط"}
    Public פתח_חלון_אפשרויות As String() = {"פתח חלון אפשרויות", "Open options window", "افتح نافذة الخيارات"}
    Public צלצול As String() = {"צלצול", "Bell", "جرس"}
    Public צלצול_ידני As String() = {"צלצול ידני", "Manuel Bell", "جرس يدوي"}
    ''' <summary>
    ''' The backslash is literal text here too, in the Hebrew and Arabic slots.
    ''' </summary>
    Public צלצול_ידני_התקן_שמע As String() = {"צלצול ידני \ התקן שמע", "Manuel Bell & Audio Devices", "جرس يدوي \ اجهزة الصوت"}
    ''' <summary>
    ''' The English slot "Bell" matches the English slot of צלצול, so the two entries give the same
    ''' text for lang 0 and for unknown codes.
    ''' </summary>
    Public צלצול_מתוזמן As String() = {"צלצול מתוזמן", "Bell", "جرس محدد الوقت"}
    Public קבצי_המנגינות As String() = {"קבצי המנגינות", "Audio Files", "ملفات الألحان"}
    Public קובץ_האודיו As String() = {"קובץ האודיו", "Audio File", "ملف الصوت"}
    Public קוד_לקוח As String() = {"קוד לקוח", "customer code", "رمز العميل"}
    ''' <summary>
    ''' The day-name fields are declared at their Hebrew alphabetical places, not in week order, and
    ''' are separate from the dd entries. Code that lists days in week order has to name the fields
    ''' in that order itself.
    ''' </summary>
    Public ראשון As String() = {"ראשון", "Sunday", "يوم الأحد"}
    Public רביעי As String() = {"רביעי", "Wednesday", "يوم الأربعاء"}
    Public רישיון_הצלצול_החכם As String() = {"רישיון הצלצול החכם", "Smart ringtone license", "رخصة النغمات الذكية"}
    Public רישיון_תוכנה As String() = {"רישיון תוכנה", "Licence", "رخصة البرنامج"}
    Public רשימת_החופשות As String() = {"רשימת החופשות", "Holidays List", "جدول العطل"}
    Public רשימת_הטבלאות As String() = {"רשימת הטבלאות", "Tables List", "قائمة الجداول"}
    Public רשימת_הקבצים As String() = {"רשימת הקבצים", "Files List", "قائمة الملفات"}
    Public רשימת_כל_האירועים As String() = {"רשימת כל האירועים", "List all events", "سرد جميع الأحداث"}
    Public שבת As String() = {"שבת", "Saturday", "يوم السبت"}
    Public שונות As String() = {"שונות", "Other", "اخر"}
    Public שינוי_השם As String() = {"שינוי השם", "Name exchange", "تغيير الأسم"}
    Public שישי As String() = {"שישי", "Friday", "يوم الجمعة"}
    Public שלח As String() = {"שלח", "Send", "ارسل"}
    Public שלח_בקשה As String() = {"שלח בקשה", "Send Request", "ارسل طلب"}
    Public שלח_משוב As String() = {"שלח משוב", "Send feedback", "ارسل تعليق"}
    Public שליטה_מרחוק As String() = {"שליטה מרחוק", "Remote Control", "التحكم عن بعد"}
    Public שלישי As String() = {"שלישי", "Tuesday", "يوم الثلاثاء"}
    Public שם As String() = {"שם", "Name", "الأسم"}
    Public שם_האירוע As String() = {"שם האירוע", "Event Name", "اسم الحدث"}
    Public שם_הטבלה As String() = {"שם הטבלה", "Table Name", "اسم الجدول"}
    Public שם_המדינה As String() = {"שם המדינה", "State Name", "اسم الدولة"}
    Public שם_המוסד As String() = {"שם המוסד", "Name of Institution", "اسم المؤسسة"}
    Public שם_המקום As String() = {"שם המקום", "Place", "مكان"}
    Public שם_העיר As String() = {"שם העיר", "City name", "اسم المدينة"}
    Public שם_קובץ As String() = {"שם קובץ", "FileName", "أسم الملف"}
    Public שמור As String() = {"שמור", "Save", "حفظ"}
    Public שמור_את_קובץ_האירועים As String() = {"שמור את קובץ האירועים", "Save the events file", "احفظ ملف الحدث"}
    Public שמור_את_קובץ_האירועים_במקום_אחר As String() = {"שמור את קובץ האירועים במקום אחר", "Save the event file somewhere else", "احفظ ملف الحدث في مكان آخر"}
    Public שמור_בשם As String() = {"שמור בשם", "save as", "حفظ باسم"}
    ''' <summary>
    ''' As above, &amp;&amp; shows as one &amp; only in controls that process access keys.
    ''' </summary>
    Public שמור_וסגור As String() = {"שמור וסגור", "Save && Close", "حفظ واغلاق"}
    Public שמור_כ As String() = {"שמור כ", "Save As", "حفظ ك"}
    Public שמור_קובץ_נוכחי As String() = {"שמור קובץ נוכחי", "Save holidays file", "حفظ ملف العطل"}
    Public שמור_קובץ_נוכחי_בשם_אחר As String() = {"שמור קובץ נוכחי בשם אחר", "Save holidays file as", "حفظ ملف العطل ك"}
    Public שני As String() = {"שני", "Monday", "يوم الاثنين"}
    Public שעון_קיץ As String() = {"שעון קיץ", "Summer Clock", "التوقيت الصيفي"}
    Public שעון_חורף As String() = {"שעון חורף", "Winter Clock", "وقت الشتاء"}
    Public שפת_מימשק As String() = {"שפת מימשק", "Interface", "واجهة اللغة"}
    Public תאריך_התחלה As String() = {"תאריך התחלה", "Start Date", "تاريخ البدء"}
    ''' <summary>
    ''' As above, &amp;&amp; shows as one &amp; only in controls that process access keys.
    ''' </summary>
    Public תאריך_ושעה As String() = {"תאריך ושעה", "Date && Time", "التاريخ والوقت"}
    Public תאריך_נוכחי As String() = {"תאריך נוכחי", "Current", "التاريخ الحالي"}
    Public תאריך_סיום As String() = {"תאריך סיום", "End Date", "تاريخ الأنتهاء"}
    Public תוכן_המכתב As String() = {"תוכן המכתב", "The letter content", "مضمون الرساله"}
    Public תוקף_הרישיון_פג As String() = {"תוקף הרישיון פג", "Status Off", "انتهاء صلاحية الترخيص"}
    Public תיקיית_המדיה As String() = {"תיקיית המדיה", "Media Directory", "مجلد الوسائط"}
    Public תיקיית_המוסיקה As String() = {"תיקיית המוסיקה", "Music folder", "مجلد الموسيقى"}
    Public מערכת_שעות As String() = {"מערכת שעות", "Schedule", "جدول"}
    Public תצוגת_טבלת_אירועים As String() = {"תצוגת טבלת אירועים", "Event table view", "عرض جدول الأحداث"}
    Public שעת_ההתחלה As String() = {"שעת ההתחלה", "Start Time", "وقت البدء"}
    Public שעת_הסיום As String() = {"שעת הסיום", "End Time", "وقت النهاية"}
    Public תקופה As String() = {"תקופה", "period", "فترة"}
    Public תקלה_בקובץ_או_בכרטיס_קול As String() = {"תקלה בקובץ או בכרטיס קול", "File Error", "خطأ في الملف أو في كىت الصوت"}
    ''' <summary>
    ''' This is the last entry and has a Latin field name, which makes no difference to gTrans
    ''' because it reads only the three slots. The Hebrew slot spells the format in Hebrew letters
    ''' with a digit, while the English and Arabic slots use the Latin abbreviation.
    ''' </summary>
    Public mp3_convert As String() = {"המרה לאם פי 3", "MP3 Conveting", "تحويل MP3"}


    ''' <summary>
    ''' Picks one text from a three-slot array. The language codes do not follow the array order:
    ''' lang 1 reads index 0 (Hebrew), lang 0 reads index 1 (English) and lang 2 reads index 2
    ''' (Arabic). For example, gTrans(אשר, 1) returns "אשר", gTrans(אשר, 0) returns "OK" and
    ''' gTrans(אשר, 2) returns "موافق". Adding a language therefore needs a new slot in every array
    ''' and a new Case here. As a module member it can be called without the Trans prefix.
    ''' </summary>
    Function gTrans(Key() As String, lang As Byte) As String
        ' Only the element count is checked. An array with fewer than three entries returns "***"
        ' instead of raising IndexOutOfRangeException, and entries after the third are ignored. A
        ' Key of Nothing is not caught; reading its Length throws NullReferenceException. An empty
        ' text in the chosen slot is returned as it is, with no fallback to another language.
        If Key.Length < 3 Then Return "***"
        ' Select Case tests the Cases in turn and runs the first one that matches. With single
        ' constants, the order 1, 0, 2 does not change any result, and a value matching none falls
        ' through past End Select. Because lang is a Byte, a negative value or one above 255 never
        ' reaches this point: converting it to Byte at run time raises OverflowException.
        Select Case lang
            Case 1
                ' lang 1 returns the Hebrew slot. For example, gTrans(dd3, 1) returns "ג" and
                ' gTrans(בטל, 1) returns "בטל".
                Return Key(0)
            Case 0
                ' lang 0 returns the English slot, the same slot used for unknown codes. For
                ' example, gTrans(בטל, 0) returns "Cancel" and gTrans(לועזי_ועברי, 0) returns
                ' "Civil && Jewish" with both ampersands.
                Return Key(1)
            Case 2
                ' lang 2 returns the Arabic slot, including any leading space. For example,
                ' gTrans(בטל, 2) returns "الغاء", while gTrans(הקובץ, 2) returns " ملف" with its
                ' leading blank.
                Return Key(2)
        End Select
        ' This line is reached for every code other than 0, 1 and 2, meaning any Byte value from 3
        ' to 255. Unknown codes therefore get the same English text as lang 0.
        Return Key(1)
    End Function

End Module
