
''' <summary>
''' The interface language, English 0, Hebrew 1, Arabic 2 (cLanguage), through the dictionary and
''' the Trans texts.
''' </summary>
Public Class LanguageTests

    ''' <summary>
    ''' Setting conInterfaceLanguage on an already open window relabels it at once, so one window is
    ''' checked in all three languages in turn without being reopened.
    ''' </summary>
    <Fact>
    Public Sub EmergencySoundWindowTakesEachLanguageFromTheDictionary()
        Using frm As New frmEditEmergencySoundEvent
            frm.conInterfaceLanguage = cLanguage.Hebrew
            Assert.Equal("שם האירוע", frm.lblEventName.Text)
            frm.conInterfaceLanguage = cLanguage.English
            Assert.Equal("Event name", frm.lblEventName.Text)
            frm.conInterfaceLanguage = cLanguage.Arabic
            Assert.Equal("اسم الحدث", frm.lblEventName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HolidayRecordWindowTakesEachLanguageFromTrans()
        ' Besides the title, the Hebrew setting turns the whole window right-to-left and English
        ' turns it back; the Arabic case checks only the title.
        Using frm As New frmEditHolidayRecord
            frm.conInterfaceLanguage = cLanguage.Hebrew
            Assert.Equal("ערוך חופשה", frm.Text)
            Assert.Equal(RightToLeft.Yes, frm.RightToLeft)
            frm.conInterfaceLanguage = cLanguage.English
            Assert.Equal("Edit Holiday", frm.Text)
            Assert.Equal(RightToLeft.No, frm.RightToLeft)
            frm.conInterfaceLanguage = cLanguage.Arabic
            Assert.Equal("تعديل موعد العطلة", frm.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DictionaryMarksAMissingKeyWithItsLanguage()
        ' A key with no dictionary entry comes back with a mark for the asked language and an
        ' underscore in front; the English case shows that spaces around the key are dropped both
        ' before the lookup and in the returned text.
        Assert.Equal("ע_אין כזה", cDictionary.SelectValue("אין כזה", cLanguage.Hebrew))
        Assert.Equal("E_אין כזה", cDictionary.SelectValue(" אין כזה ", cLanguage.English))
        Assert.Equal("ع_אין כזה", cDictionary.SelectValue("אין כזה", cLanguage.Arabic))
        ' An apostrophe would break the table's filter, so such a key comes back as it is.
        Assert.Equal("אדר א'", cDictionary.SelectValue("אדר א'", cLanguage.English))
    End Sub

End Class
