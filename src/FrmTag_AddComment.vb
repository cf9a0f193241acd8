''' <summary>
''' A dialog for adding a new comment or editing an existing one, with a language, a description and
''' the comment text. The caller sets m_bAddMode and, when editing, the three string fields before
''' the form loads. On load the form fills the language list with localized names. In edit mode it
''' turns the stored language key into its display name through Dictionary_LngCultureName and locks
''' the language and description. On OK the click handler maps the chosen display name back to a key
''' and copies the inputs into the public fields, which the caller reads once the form has closed;
''' Cancel leaves them as the caller set them.
''' </summary>
Public Class FrmTag_AddComment

#Region " Public FIELDS "

    ''' <summary>
    ''' Read once, in the Load handler, so it must be set before the form loads; the default True
    ''' gives add mode and False gives edit mode.
    ''' </summary>
    Public m_bAddMode As Boolean = True
    ''' <summary>
    ''' In edit mode this is an input holding a key of Dictionary_LngCultureName. After OK it is
    ''' replaced only when the combo text matches one of the dictionary's values; otherwise it keeps
    ''' its earlier value, which stays empty in add mode.
    ''' </summary>
    Public m_strLanguage As String = ""
    ''' <summary>
    ''' Shown in the disabled description box in edit mode, and overwritten from that box on OK.
    ''' </summary>
    Public m_strDescription As String = ""
    ''' <summary>
    ''' Shown in the comment box in edit mode, and overwritten on OK; this is the only field the
    ''' user can change while editing.
    ''' </summary>
    Public m_strText As String = ""

#End Region

#Region " FormCommentAdd_Load "

    'LOAD FORM
    Private Sub FormCommentAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure while building the form is logged through LogsForm_Add and not rethrown, so
        ' the form still opens with whatever was set up before the failure.
        Try
            ' The mode check further down sets the title again, so this value only stays if an
            ' exception is raised before that point.
            Me.Text = My.Resources.GlobalString.FrmTag_AddComment_FormCommentAdd_Load_AddANewComment

            ' Buttons_Click recognises OK by comparing the sender's caption with this same
            ' resource string, so the two must stay in step.
            Button_OK.Text = My.Resources.GlobalString.FrmMessageBox_FrmMessageBox_Load_OK
            Button_Cancel.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_Cancel

            Label_Language.Text = My.Resources.GlobalString.Setup_DataDictionary_LanguageS
            Label_Description.Text = My.Resources.GlobalString.FrmTag_DisplayPicture_Description
            Label_Text.Text = My.Resources.GlobalString.FrmTag_AddComment_FormCommentAdd_Load_Text

            ' Clearing first means the list holds exactly the entries added below.
            ComboBox_Language.Items.Clear()
            ' Every entry is a localized resource string, and the list includes an Unknown entry
            ' that edit mode falls back to when a stored key has no display name.
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Afrikaans)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Abkhazian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Albanian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Amharic)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Arabic)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Armenian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Assamese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Aymara)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Azerbaijani)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Bashkir)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Basque)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Bengali)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Bhutani)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Bihari)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Bislama)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Breton)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Bulgarian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Burmese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Byelorussian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Cambodian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Catalan)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Chinese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Corsican)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Croatian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Czech)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Danish)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Dutch)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_English)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Esperanto)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Estonian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Faeroese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Fiji)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Finnish)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_French)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Frisian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Gaelic)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Galician)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Georgian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_German)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Greek)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Greenlandic)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Guarani)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Gujarati)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Hausa)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Hebrew)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Hindi)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Hungarian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Icelandic)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Interlingua)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Interlingue)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Inupiak)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Irish)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Italian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Japanese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Kannada)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Kashmiri)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Kazakh)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Kinyarwanda)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Kirghiz)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Kirundi)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Korean)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Kurdish)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Laothian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Latin)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Latvian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Lingala)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Lithuanian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Macedonian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Malagasy)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Malayalam)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Maltese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Maori)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Marathi)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Mongolian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Nauru)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Nepali)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Norwegian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Occitan)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Oriya)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Oromo)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Pashto)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Persian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Polish)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Portuguese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Punjabi)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Quechua)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Romanian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Russian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Samoan)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Sanskrit)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Serbian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Sesotho)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Setswana)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Shona)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Sindhi)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Singhalese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Siswati)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Slovak)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Slovenian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Somali)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Spanish)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Sudanese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Swahili)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Swedish)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Tagalog)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Tajik)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Tamil)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Tatar)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Tegulu)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Thai)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Tigrinya)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Tonga)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Tsonga)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Turkish)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Turkmen)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Ukrainian)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Unknown)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Urdu)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Uzbek)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Vietnamese)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Volapuk)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Welsh)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Wolof)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Xhosa)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Yiddish)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Yoruba)
            ComboBox_Language.Items.Add(My.Resources.GlobalString.Setup_DataDictionary_Zulu)

            ' Setting Sorted re-orders the items by their localized text, so the on-screen order
            ' follows the current UI language. Order does not affect lookup, because OK matches
            ' the selection by text.
            ComboBox_Language.Sorted = True

            ' This is the default choice for add mode; the edit branch below replaces it.
            ComboBox_Language.Text = My.Resources.GlobalString.Setup_DataDictionary_English
            If m_bAddMode Then
                Me.Text = My.Resources.GlobalString.FrmTag_AddComment_FormCommentAdd_Load_AddANewComment
            Else
                Me.Text = My.Resources.GlobalString.FrmTag_AddComment_FormCommentAdd_Load_Edit
                ' Locking language and description leaves only the comment text editable. Both
                ' locked values are still read back on OK, so they return to the caller unchanged
                ' in practice.
                Me.ComboBox_Language.Enabled = False
                TextBox_Description.Enabled = False
                Dim strTemp As String = ""
                ' The lookup turns the stored key into the display name that the combo shows.
                Dictionary_LngCultureName.TryGetValue(m_strLanguage, strTemp)
                ' VB's <> treats Nothing like an empty string, so a key that is missing from the
                ' dictionary, or one mapped to an empty name, falls to the Unknown entry.
                If strTemp <> "" Then
                    ComboBox_Language.Text = strTemp
                Else
                    ComboBox_Language.Text = My.Resources.GlobalString.Setup_DataDictionary_Unknown
                End If

                ' The boxes are filled from the caller's values, so OK returns them unchanged
                ' unless the user edits the comment.
                TextBox_Description.Text = m_strDescription

                TextBox_Comment.Text = m_strText
            End If
        Catch ex As Exception
            LogsForm_Add(My.Resources.GlobalString.FrmTag_AddComment_FormCommentAdd_Load + " -> " + ex.Message)
        End Try
    End Sub

#End Region

#Region " Buttons_Click "

    'OK BUTTON & CANCEL BUTTON
    Private Sub Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click, Button_Cancel.Click
        ' A single handler serves both buttons; any exception is logged with the button caption
        ' and the form stays open, because Close is skipped.
        Try
            ' The sender is identified by its caption, read late-bound from an Object. Any caption
            ' other than OK's, which means Cancel, skips the copy-back and just closes.
            If sender.Text = My.Resources.GlobalString.FrmMessageBox_FrmMessageBox_Load_OK Then
                ' This is the last index; with an empty dictionary it is -1, the loop never runs,
                ' and m_strLanguage keeps its previous value.
                Dim iTemp As Integer = Dictionary_LngCultureName.Count - 1
                Dim iIndex As Integer = 0
                ' A linear search that pairs Values and Keys by position, so it relies on both
                ' enumerating in the same order. ElementAtOrDefault walks from the start on each
                ' pass, so the cost grows with the square of the entry count. For example, if the
                ' combo text equals the value at position 5, the key at position 5 becomes the
                ' result. The first match wins, and text that matches nothing, such as Unknown
                ' when no key maps to it, leaves the language untouched.
                Do While iIndex <= iTemp
                    If Dictionary_LngCultureName.Values.ElementAtOrDefault(iIndex) = ComboBox_Language.Text Then
                        m_strLanguage = Dictionary_LngCultureName.Keys.ElementAtOrDefault(iIndex)
                        Exit Do
                    End If
                    iIndex += 1
                Loop

                ' The description and text are copied whether or not a language match was found.
                m_strDescription = TextBox_Description.Text

                m_strText = TextBox_Comment.Text
            End If

            ' Close runs for both buttons after any copy-back, so the public fields are final by
            ' the time the form closes.
            Me.Close()
        Catch ex As Exception
            ' The log line names the button that was clicked, followed by the exception message.
            LogsForm_Add(My.Resources.GlobalString.FrmTag_DisplayPicture_Buttons_Click + " -> " & sender.Text & ex.Message)
        End Try
    End Sub

#End Region

End Class
