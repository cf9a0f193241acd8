' Fills the tag form's field list from the loaded audio file's metadata, picking the reader calls
' by the tag standard chosen in ComboBox_AvailableTags. ShowTag first locks both side panels and
' clears the previous contents. It then makes one CreateTag call per field, passing an identifier,
' a localized label and the value read through AudioSoundEditor1.TagsEditor. For ID3v2 it also
' walks every frame stored in the file, and for formats with artwork it records the picture count
' in m_nAvailablePictures before calling DisplayPicture with the standard's name. An exception
' outside the per-frame read in the ID3v2 loop ends the load and its message goes to LogsForm_Add.
Imports System.Media
Imports System.Runtime.InteropServices



#Region " FrmTag "

Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form


#Region " Show Tag"


    ''' <summary>
    ''' Rebuilds the tag list for the standard named in ComboBox_AvailableTags. Only the ID3v2,
    ''' FLAC, iTunes and WMA branches unlock the cover art panel again, so ID3v1 and Ogg Vorbis
    ''' leave it disabled. Panel_Comments is shown only by the ID3v2 branch, through its COMM row.
    ''' </summary>
    Private Sub ShowTag()

        ' Holds the combo text that picks the branch below; text that matches none of the Case
        ' labels, an empty selection included, adds no rows and leaves both panels locked.
        Dim sTagField As String

        ' Zero-based frame position handed to ID3V2_GetFrameID; it runs from 0 to nFramesCount -
        ' 1.
        Dim nIndex As Short
        ' Frame total reported by ID3V2_GetFramesCount, stored as a Short.
        Dim nFramesCount As Short

        ' Despite its name, this holds the frame identifier returned for the current index, such
        ' as TIT2, and is both the lookup key and the row key.
        Dim sTagDescription As String
        ' The label shown for the frame: the dictionary entry when one exists, otherwise the frame
        ' identifier itself.
        Dim sTagKey As String
        ' Text read for the current frame; stays empty when the read throws.
        Dim sTagValue As String

        ' One handler covers every branch, so a failure partway through leaves the rows created so
        ' far in place and skips the rest of that branch.
        Try

            ' Lock the Panels while loading the Drawing any Images
            LockPanel(Panel_Comments, False)
            ' Both panels start locked, and only the branches that handle artwork unlock the
            ' picture panel again later, so a new choice of standard never inherits an unlocked
            ' panel from the previous one.
            LockPanel(Panel_PicturesCovertArt, False)

            ' Runs before any CreateTag call so that the rows added below start from the reset
            ' state.
            ResetTagContents()
            sTagField = ComboBox_AvailableTags.Text

            Select Case sTagField

                ' Every field is read through the ID3V1_GetTextFrame enumeration, and the row keys
                ' are plain English names rather than frame codes.
                Case "ID3v1.0"

                    ' The ID3v1 Fields
                    CreateTag("Title", My.Resources.GlobalString.FrmTag_Title, AudioSoundEditor1.TagsEditor.ID3V1_GetTextFrame(AudioSoundEditor.enumTagFields.TAG_FIELD_TITLE))
                    CreateTag("Artist", My.Resources.GlobalString.FrmTag_Artist, AudioSoundEditor1.TagsEditor.ID3V1_GetTextFrame(AudioSoundEditor.enumTagFields.TAG_FIELD_ARTIST))
                    CreateTag("Album", My.Resources.GlobalString.FrmTag_Album, AudioSoundEditor1.TagsEditor.ID3V1_GetTextFrame(AudioSoundEditor.enumTagFields.TAG_FIELD_ALBUM))
                    CreateTag("Year", My.Resources.GlobalString.FrmTag_Year, AudioSoundEditor1.TagsEditor.ID3V1_GetTextFrame(AudioSoundEditor.enumTagFields.TAG_FIELD_YEAR))
                    CreateTag("Genre", My.Resources.GlobalString.FrmTag_Genre, AudioSoundEditor1.TagsEditor.ID3V1_GetTextFrame(AudioSoundEditor.enumTagFields.TAG_FIELD_GENRE))
                    CreateTag("Track", My.Resources.GlobalString.FrmTag_Track, AudioSoundEditor1.TagsEditor.ID3V1_GetTextFrame(AudioSoundEditor.enumTagFields.TAG_FIELD_TRACK))
                    ' The label here is FrmTag_SimpleComment, the same one the FLAC and iTunes
                    ' branches use, while the Ogg branch uses FrmTag_Comment.
                    CreateTag("Comment", My.Resources.GlobalString.FrmTag_SimpleComment, AudioSoundEditor1.TagsEditor.ID3V1_GetTextFrame(AudioSoundEditor.enumTagFields.TAG_FIELD_COMMENT))

                ' Eight well-known frames are listed first in a fixed order, then the loop below
                ' adds each frame the file actually holds; a listed frame that is present in the
                ' file, TIT2 for example, therefore reaches CreateTag a second time from the loop.
                Case "ID3v2.x"

                    CreateTag("TIT2", My.Resources.GlobalString.FrmTag_Title, AudioSoundEditor1.TagsEditor.ID3V2_GetTextFrame("TIT2"))
                    CreateTag("TPE1", My.Resources.GlobalString.FrmTag_Artist, AudioSoundEditor1.TagsEditor.ID3V2_GetTextFrame("TPE1"))
                    CreateTag("TALB", My.Resources.GlobalString.FrmTag_Album, AudioSoundEditor1.TagsEditor.ID3V2_GetTextFrame("TALB"))
                    CreateTag("TYER", My.Resources.GlobalString.FrmTag_Year, AudioSoundEditor1.TagsEditor.ID3V2_GetTextFrame("TYER"))
                    CreateTag("TCON", My.Resources.GlobalString.FrmTag_Genre, AudioSoundEditor1.TagsEditor.ID3V2_GetTextFrame("TCON"))
                    CreateTag("TRCK", My.Resources.GlobalString.FrmTag_Track, AudioSoundEditor1.TagsEditor.ID3V2_GetTextFrame("TRCK"))
                    CreateTag("TCOP", My.Resources.GlobalString.FrmTag_Copyright, AudioSoundEditor1.TagsEditor.ID3V2_GetTextFrame("TCOP"))
                    CreateTag("TCOM", My.Resources.GlobalString.FrmTag_Composer, AudioSoundEditor1.TagsEditor.ID3V2_GetTextFrame("TCOM"))
                    ' Counts every frame in the tag, pictures and comments included; those two
                    ' kinds are filtered out inside the loop.
                    nFramesCount = AudioSoundEditor1.TagsEditor.ID3V2_GetFramesCount()

                    ' A For loop from 0 To -1 would already run zero times; the test also skips
                    ' the loop when the count is negative.
                    If nFramesCount > 0 Then

                        For nIndex = 0 To nFramesCount - 1

                            ' Cleared on each pass so that a label found for an earlier frame
                            ' cannot carry over to this one.
                            sTagKey = ""
                            ' CStr turns whatever ID3V2_GetFrameID returns into the string used
                            ' for the filter, the dictionary lookup and the row key.
                            sTagDescription = CStr(AudioSoundEditor1.TagsEditor.ID3V2_GetFrameID(nIndex))

                            ' Pictures and Comments are displayed in their own Panels
                            If sTagDescription <> "APIC" And sTagDescription <> "COMM" Then

                                ' TryGetValue leaves sTagKey as Nothing when the identifier is
                                ' missing, and in Visual Basic Nothing = "" is True, so the test
                                ' below catches both a missing entry and an entry mapped to an
                                ' empty label.
                                Dictionary_ID3Tag.TryGetValue(sTagDescription, sTagKey)

                                ' Example: an identifier with no dictionary entry, say TBPM, ends
                                ' up with TBPM as both its key and its label.
                                If sTagKey = "" Then
                                    sTagKey = sTagDescription
                                End If

                                ' Reset before the read so that a frame whose read throws gets an
                                ' empty value rather than the previous frame's text.
                                sTagValue = ""

                                ' The inner Try keeps one unreadable frame from aborting the loop;
                                ' that frame still gets a row, with an empty value.
                                Try
                                    sTagValue = AudioSoundEditor1.TagsEditor.ID3V2_GetTextFrame(sTagDescription)
                                Catch ex As Exception
                                End Try

                                ' The frame identifier is the row key, and sTagKey, the resolved
                                ' label, goes in the second argument.
                                CreateTag(sTagDescription, sTagKey, sTagValue)

                            End If

                        Next

                    End If

                    ' Picture is Available in this Panel
                    LockPanel(Panel_PicturesCovertArt, True)

                    ' Counts only APIC frames. The count goes into a form-level field, not a
                    ' local, so it is kept after this call returns.
                    m_nAvailablePictures = AudioSoundEditor1.TagsEditor.ID3V2_GetFrameCount("APIC")

                    If m_nAvailablePictures > 0 Then
                        ' The argument names the tag standard, matching the Case label of this
                        ' branch.
                        DisplayPicture("ID3v2.x")
                    End If

                    ' The APIC row is added after any picture is displayed and whether or not the
                    ' file has pictures, with empty label and value.
                    CreateTag("APIC", "", "") ' No Information are Available for the Picture
                    CreateTag("COMM", "", "") ' Shows the comments panel in the tag list
                    ' Counts only COMM frames, which the loop above left out of the list.
                    m_nAvailableComments = AudioSoundEditor1.TagsEditor.ID3V2_GetFrameCount("COMM")

                    If m_nAvailableComments > 0 Then
                        DisplayComment()
                    End If

                ' The row keys are upper-case field names, and most match the name read from the
                ' FLAC tag.
                Case "FLAC"

                    ' Vorbis used the Same standard between OGG,FLAC and OPUS.
                    CreateTag("TITLE", My.Resources.GlobalString.FrmTag_Title, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("TITLE"))
                    CreateTag("ARTIST", My.Resources.GlobalString.FrmTag_Artist, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("ARTIST"))
                    CreateTag("ALBUM", My.Resources.GlobalString.FrmTag_Album, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("ALBUM"))
                    ' The row key is YEAR, but the value is read from the DATE field, so for this
                    ' one row the key and the field read differ.
                    CreateTag("YEAR", My.Resources.GlobalString.FrmTag_Year, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("DATE"))
                    CreateTag("GENRE", My.Resources.GlobalString.FrmTag_Genre, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("GENRE"))
                    CreateTag("TRACKNUMBER", My.Resources.GlobalString.FrmTag_Track, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("TRACKNUMBER"))
                    ' This row's key is mixed-case Comment while the field read is COMMENT.
                    CreateTag("Comment", My.Resources.GlobalString.FrmTag_SimpleComment, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("COMMENT"))
                    CreateTag("COPYRIGHT", My.Resources.GlobalString.FrmTag_Copyright, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("COPYRIGHT"))
                    CreateTag("ORGANIZATION", My.Resources.GlobalString.FrmTag_Organization, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("ORGANIZATION"))
                    CreateTag("CONTACT", My.Resources.GlobalString.FrmTag_Contact, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("CONTACT"))
                    ' The label is FrmTag_DisplayPicture_Description, while the Ogg and WMA
                    ' description rows use FrmTag_Description.
                    CreateTag("DESCRIPTION", My.Resources.GlobalString.FrmTag_DisplayPicture_Description, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("DESCRIPTION"))
                    CreateTag("LOCATION", My.Resources.GlobalString.FrmTag_Location, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("LOCATION"))
                    CreateTag("PERFORMER", My.Resources.GlobalString.FrmTag_Performer, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("PERFORMER"))
                    CreateTag("VENDOR", My.Resources.GlobalString.FrmTag_Vendor, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("VENDOR"))
                    CreateTag("VERSION", My.Resources.GlobalString.FrmTag_Version, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("VERSION"))
                    CreateTag("LICENSE", My.Resources.GlobalString.FrmTag_License, AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("LICENSE"))
                    ' ISRC is passed as a literal label, not a resource string, so it is not
                    ' localized.
                    CreateTag("ISRC", "ISRC", AudioSoundEditor1.TagsEditor.FLAC_GetTextFrame("ISRC"))

                    ' Picture is Available in this Panel
                    LockPanel(Panel_PicturesCovertArt, True)
                    ' FLAC pictures are counted through FLAC_GetPicturesCount rather than a frame
                    ' count by identifier as in the ID3v2 branch.
                    m_nAvailablePictures = AudioSoundEditor1.TagsEditor.FLAC_GetPicturesCount()

                    If m_nAvailablePictures > 0 Then
                        DisplayPicture("FLAC")
                    End If

                ' Row keys are the MP4 atom names, © included, while every value is read through
                ' the enumMp4Frames member, so key and read call are paired only by their position
                ' in this list.
                Case "iTunes"

                    CreateTag("©nam", My.Resources.GlobalString.FrmTag_Title, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_TITLE))
                    CreateTag("©ART", My.Resources.GlobalString.FrmTag_Artist, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_ARTIST))
                    CreateTag("©alb", My.Resources.GlobalString.FrmTag_Album, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_ALBUM))
                    CreateTag("©day", My.Resources.GlobalString.FrmTag_Year, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_YEAR))
                    CreateTag("©gen", My.Resources.GlobalString.FrmTag_Genre, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_GENRE))
                    CreateTag("©trk", My.Resources.GlobalString.FrmTag_Track, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_TRACK))
                    CreateTag("©cmt", My.Resources.GlobalString.FrmTag_SimpleComment, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_COMMENT))
                    CreateTag("cprt", My.Resources.GlobalString.FrmTag_Copyright, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_COPYRIGHT))
                    CreateTag("aART", My.Resources.GlobalString.FrmTag_AlbumArtist, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_ALBUM_ARTIST))
                    CreateTag("©aut", My.Resources.GlobalString.FrmTag_Author, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_AUTHOR))
                    ' The BPM label comes from Setup_DataDictionary_BPM, not a FrmTag_ resource;
                    ' the WMA branch uses FrmTag_BPM for the same field.
                    CreateTag("tmpo", My.Resources.GlobalString.Setup_DataDictionary_BPM, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_BPM))
                    CreateTag("catg", My.Resources.GlobalString.FrmTag_Category, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_CATEGORY))
                    CreateTag("©set", My.Resources.GlobalString.FrmTag_CDSetNo, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_CD_SET_NO))
                    CreateTag("cpil", My.Resources.GlobalString.FrmTag_Compilation, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_COMPILATION))
                    CreateTag("©wrt", My.Resources.GlobalString.FrmTag_Composer, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_COMPOSER))
                    CreateTag("©dat", My.Resources.GlobalString.FrmTag_Day, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_DAY))
                    ' DESCRIPTION here, like PERFORMER further down, is a plain upper-case key
                    ' rather than an atom name, and it shares the picture-description label with
                    ' the FLAC branch.
                    CreateTag("DESCRIPTION", My.Resources.GlobalString.FrmTag_DisplayPicture_Description, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_DISPLAY_PICTURE_DESCRIPTION))
                    CreateTag("©dir", My.Resources.GlobalString.FrmTag_Director, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_DIRECTOR))
                    CreateTag("©dis", My.Resources.GlobalString.FrmTag_Disclaimer, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_DISCLAIMER))
                    CreateTag("disk", My.Resources.GlobalString.FrmTag_DiscNo, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_DISC_NO))
                    CreateTag("©too", My.Resources.GlobalString.FrmTag_Encoder, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_ENCODER))
                    CreateTag("©grp", My.Resources.GlobalString.FrmTag_Grouping, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_GROUPING))
                    CreateTag("©inf", My.Resources.GlobalString.FrmTag_Information, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_INFORMATION))
                    CreateTag("©key", My.Resources.GlobalString.FrmTag_Keyword, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_KEYWORD))
                    CreateTag("©lyr", My.Resources.GlobalString.FrmTag_Lyrics, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_LYRICS))
                    CreateTag("©url", My.Resources.GlobalString.FrmTag_URL, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_URL))
                    CreateTag("©ope", My.Resources.GlobalString.FrmTag_OriginalArtistS, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_ORIGINAL_ARTISTS))
                    CreateTag("©fmt", My.Resources.GlobalString.FrmTag_OriginalFormat, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_ORIGINAL_FORMAT))
                    CreateTag("©src", My.Resources.GlobalString.FrmTag_OriginalSource, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_ORIGINAL_SOURCE))
                    CreateTag("PERFORMER", My.Resources.GlobalString.FrmTag_Performer, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_PERFORMER))
                    CreateTag("©prd", My.Resources.GlobalString.FrmTag_Producer, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_PRODUCER))
                    CreateTag("rtng", My.Resources.GlobalString.FrmTag_Rating, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_RATING))
                    CreateTag("©wrn", My.Resources.GlobalString.FrmTag_Warning, AudioSoundEditor1.TagsEditor.MP4_GetTextFrame(AudioSoundEditor.enumMp4Frames.MP4_WARNING))

                    ' Picture is Available in this Panel
                    LockPanel(Panel_PicturesCovertArt, True)
                    ' The iTunes picture total comes from MP4_GetPicturesCount and drives
                    ' DisplayPicture in the same way as the other branches.
                    m_nAvailablePictures = AudioSoundEditor1.TagsEditor.MP4_GetPicturesCount()

                    If m_nAvailablePictures > 0 Then
                        DisplayPicture("iTunes")
                    End If

                ' Values are read through the enumOggFrames enumeration. The first row's key is
                ' mixed-case Title while the rest are upper case, and no picture count is read, so
                ' m_nAvailablePictures keeps its earlier value.
                Case "Ogg Vorbis Comments"

                    ' Vorbis used the Same standard between OGG,FLAC and OPUS.
                    CreateTag("Title", My.Resources.GlobalString.FrmTag_Title, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_TITLE))
                    CreateTag("ARTIST", My.Resources.GlobalString.FrmTag_Artist, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_ARTIST))
                    CreateTag("ALBUM", My.Resources.GlobalString.FrmTag_Album, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_ALBUM))
                    ' Unlike the FLAC branch, which reads the DATE field for YEAR, this branch
                    ' reads the year through its own VORBIS_YEAR member.
                    CreateTag("YEAR", My.Resources.GlobalString.FrmTag_Year, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_YEAR))
                    CreateTag("GENRE", My.Resources.GlobalString.FrmTag_Genre, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_GENRE))
                    CreateTag("TRACKNUMBER", My.Resources.GlobalString.FrmTag_Track, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_TRACKNUMBER))
                    ' This is the only branch that labels its comment row with FrmTag_Comment.
                    CreateTag("COMMENT", My.Resources.GlobalString.FrmTag_Comment, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_COMMENT))
                    CreateTag("COPYRIGHT", My.Resources.GlobalString.FrmTag_Copyright, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_COPYRIGHT))
                    CreateTag("ORGANIZATION", My.Resources.GlobalString.FrmTag_Organization, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_ORGANIZATION))
                    CreateTag("CONTACT", My.Resources.GlobalString.FrmTag_Contact, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_CONTACT))
                    CreateTag("DESCRIPTION", My.Resources.GlobalString.FrmTag_Description, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_DESCRIPTION))
                    CreateTag("LOCATION", My.Resources.GlobalString.FrmTag_Location, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_LOCATION))
                    CreateTag("PERFORMER", My.Resources.GlobalString.FrmTag_Performer, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_PERFORMER))
                    CreateTag("VENDOR", My.Resources.GlobalString.FrmTag_Vendor, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_VENDOR))
                    CreateTag("VERSION", My.Resources.GlobalString.FrmTag_Version, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_VERSION))
                    CreateTag("LICENSE", My.Resources.GlobalString.FrmTag_License, AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_LICENSE))
                    CreateTag("ISRC", "ISRC", AudioSoundEditor1.TagsEditor.VORBIS_GetTextFrame(AudioSoundEditor.enumOggFrames.VORBIS_ISRC))

                ' Each row key is the same attribute name that is passed to WMA_GetTextFrame, so
                ' key and field read always agree in this branch.
                Case "WMA"

                    CreateTag("Title", My.Resources.GlobalString.FrmTag_Title, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("Title"))
                    CreateTag("Author", My.Resources.GlobalString.FrmTag_Author, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("Author"))
                    CreateTag("WM/AlbumTitle", My.Resources.GlobalString.FrmTag_Album, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/AlbumTitle"))
                    CreateTag("WM/Year", My.Resources.GlobalString.FrmTag_Year, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/Year"))
                    CreateTag("WM/Genre", My.Resources.GlobalString.FrmTag_Genre, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/Genre"))
                    CreateTag("WM/TrackNumber", My.Resources.GlobalString.FrmTag_Track, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/TrackNumber"))
                    CreateTag("Description", My.Resources.GlobalString.FrmTag_Description, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("Description"))
                    CreateTag("Copyright", My.Resources.GlobalString.FrmTag_Copyright, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("Copyright"))
                    CreateTag("WM/AlbumSortOrder", My.Resources.GlobalString.FrmTag_AlbumSort, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/AlbumSortOrder"))
                    CreateTag("WM/AlbumArtist", My.Resources.GlobalString.FrmTag_AlbumArtist, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/AlbumArtist"))
                    ' This row reuses FrmTag_AlbumSort, so it shows the same label as the
                    ' WM/AlbumSortOrder row above and only the key tells the two apart.
                    CreateTag("WM/AlbumArtistSortOrder", My.Resources.GlobalString.FrmTag_AlbumSort, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/AlbumArtistSortOrder"))
                    CreateTag("WM/BeatsPerMinute", My.Resources.GlobalString.FrmTag_BPM, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/BeatsPerMinute"))
                    CreateTag("WM/Composer", My.Resources.GlobalString.FrmTag_Composer, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/Composer"))
                    CreateTag("WM/Conductor", My.Resources.GlobalString.FrmTag_Conductor, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/Conductor"))
                    CreateTag("WM/ContentGroupDescription", My.Resources.GlobalString.FrmTag_Grouping, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/ContentGroupDescription"))
                    CreateTag("WM/PartOfSet", My.Resources.GlobalString.FrmTag_DiscNo, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/PartOfSet"))
                    CreateTag("WM/EncodedBy", My.Resources.GlobalString.FrmTag_Encoder, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/EncodedBy"))
                    CreateTag("WM/TitleSortOrder", My.Resources.GlobalString.FrmTag_TitleSortOrder, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/TitleSortOrder"))
                    CreateTag("WM/Lyrics", My.Resources.GlobalString.FrmTag_Lyrics, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/Lyrics"))
                    CreateTag("WM/AuthorURL", My.Resources.GlobalString.FrmTag_AuthorURL, AudioSoundEditor1.TagsEditor.WMA_GetTextFrame("WM/AuthorURL"))

                    ' Picture is Available in this Panel
                    LockPanel(Panel_PicturesCovertArt, True)
                    ' The WMA picture total comes from WMA_GetPicturesCount and decides whether
                    ' DisplayPicture runs.
                    m_nAvailablePictures = AudioSoundEditor1.TagsEditor.WMA_GetPicturesCount()

                    If m_nAvailablePictures > 0 Then
                        DisplayPicture("WMA")
                    End If

            End Select

        Catch ex As Exception

            ' Any %TagField placeholder in the exception text is replaced with the selected
            ' standard; for example, a message containing %TagField with WMA selected is logged
            ' with WMA in that place. A message without the placeholder is logged unchanged.
            LogsForm_Add(ex.Message.Replace("%TagField", ComboBox_AvailableTags.Text))

        End Try

    End Sub

#End Region


End Class
#End Region
