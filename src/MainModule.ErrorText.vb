' Turns a numeric error code from AudioDjStudio.enumErrorCodes into a readable message that the
' caller can show. A single Select Case matches the code's integer value against the literals -1
' through -100 and picks one fixed message. Any value outside that list, such as 0, a positive
' number or -101, matches no case, so the function returns an empty string. The function keeps no
' state between calls and needs no setup, so it can be called at any time.
#Region "Imports Directives"
#End Region

#Region "Option Directives"
Option Explicit On
Option Strict On
Option Infer Off
#End Region

Partial Module MainModule

    ''' <summary>
    ''' Callers get plain text back, and only the text. Even where a message is worded as a
    ''' question, as with -57, nothing here prompts the user or acts on the answer, so any yes or no
    ''' choice must be handled by the caller.
    ''' </summary>
    Public Function GetErrorText(ByVal Err As AudioDjStudio.enumErrorCodes) As String

        ' Starting from the empty string means a code with no matching Case still yields a valid,
        ' non-null String. Callers can therefore test for an empty result to find codes that have
        ' no message.
        Dim ErrText As String = ""

        ' If anything in the block throws, the exception's own message is returned in place of an
        ' error text, so the function never passes an exception on to its caller.
        Try

            ' CInt turns the enum into a plain Integer, so every Case label is a numeric literal
            ' and not an enum member name. Matching depends only on the numbers. Renumbering
            ' members in the enum would silently change which message each one gets, while
            ' renaming them would have no effect here.
            Select Case CInt(Err)

                ' Each Case matches exactly one value, and each value from -1 to -100 appears
                ' once, so the order of the cases does not change the result. A new code needs its
                ' own Case here, or it falls through to the empty string.
                Case -1
                    ErrText = "The Microphone Is Not Setup Correctly On Your Sound Card"

                Case -2
                    ' The numbers inside the message text are part of the fixed wording. Nothing
                    ' in this function computes or checks them.
                    ErrText = "The CD Is 702 MB Fill it with MP3 or WAV file and Try again"

                Case -3
                    ErrText = "The Hard Disk Space Is Low Less Than 200 MB"

                Case -4
                    ErrText = "No Folder Is Selected To Save The Files In"

                Case -5
                    ErrText = "The Recording Is Already Started"

                Case -6
                    ErrText = "The Sound Card Might Be Disconnected Or Not Setup"

                Case -7
                    ErrText = "A Cd Is Not Selected"

                Case -8
                    ' Message strings are returned exactly as written, including their spelling
                    ' and the double space in this one. Any caller that compares the returned text
                    ' against a literal string must match the text character for character.
                    ErrText = "Connect Any MP3 Indian Player With Mass Storgae  Enabled And Press Refresh Once"

                Case -9
                    ErrText = "No Audio Found In The Selected Cd/Mp3 Player"

                Case -10
                    ErrText = "Low Internet Speed, Make Sure You Are Properly Connected To Internet With High Speed"

                Case -11
                    ErrText = "Low Hard Disk Space, Make Sure You Have Sufficient Space In Hard Disk To Store The File"

                Case -12
                    ErrText = "Can Not Change The File As It Is In Use By Another Process"

                Case -13
                    ErrText = "DJMusicMixer Library Could Not Be Found In Application Directory"

                Case -14
                    ErrText = "No Soundcard Present In The PC"

                Case -15
                    ErrText = "Lame El Acodec Could Not Be Found In Application Directory"

                Case -16
                    ' Worked example: an Err whose integer value is -16 lands on this Case,
                    ' ErrText becomes this message, and the Return after End Select passes it
                    ' back.
                    ErrText = "Invalid File Format"

                Case -17
                    ErrText = "Can Not Locate The File"

                Case -18
                    ErrText = "The File Is Not In The Selected Format"

                Case -19
                    ErrText = "BPM Applies Only To Loops"

                Case -20
                    ErrText = "The Given File Number Is Invalid Or No Audio Is Stored At That Number"

                Case -21
                    ErrText = "The Audio In The Deck Is Corrupted/Deleted/Not In Requested Format Check The Audio File Format"

                Case -22
                    ErrText = "No Translator Available For The Selected Language"

                Case -23
                    ErrText = "Fingerprinting For The Selected Audio Already Exists"

                Case -24
                    ErrText = "No Sufficient Silence In The Audio To Do The Specific Task"

                Case -25
                    ErrText = "Mixing Can Not Be Performed On Unequal Vocal Arguments"

                Case -26
                    ErrText = "The Program Does Not Recognize The Deck Audio"

                Case -27
                    ErrText = "No Volume Available In The Deck Audio"

                Case -28
                    ErrText = "The Deck Audio Is Already Maximum Volume"

                Case -29
                    ErrText = "The Deck Audio Is Already Minimum Volume"

                Case -30
                    ErrText = "The Volume In The Actual Audio File Is Already Too Low"

                Case -31
                    ErrText = "The Deck Audio Is Already In Use"

                Case -32
                    ErrText = "The Specific Deck Is Already Playing"

                Case -33
                    ErrText = "The Specific Deck Is Already Paused"

                Case -34
                    ErrText = "The Specific Deck Is Not Playing"

                Case -35
                    ErrText = "The Specific Playing Deck Is Already Streaming"

                Case -36
                    ErrText = "The Context Music Does Not Exist Under Selected Genres"

                Case -37
                    ErrText = "The Audio Is Already In Free Mode"

                Case -38
                    ErrText = "The Beat Can Not Be Used With Chant In Silence"

                Case -39
                    ' Codes -39 and -41 give nearly the same advice in different words. They are
                    ' still separate codes, so callers can tell the two situations apart by number
                    ' even though users see similar text.
                    ErrText = "In Order To Perform Chant Voice Over Do Voice Record First"

                Case -40
                    ErrText = "Can Not Perform The Operation On A Common Deck"

                Case -41
                    ErrText = "In Order To Perform Chant Voice Over Record Your Voice First"

                Case -42
                    ErrText = "No Audio Stored In The Selected Deck"

                Case -43
                    ErrText = "The Audio In The Selected Deck Is Already Repeatedly Looped"

                Case -44
                    ErrText = "Can Not Set Loop On Free Mode Files"

                Case -45
                    ' Codes -45 and -46 are a matching pair for the last and first file in BPM
                    ' mode. They are likely raised when stepping forward or backward through the
                    ' files, and each gives its own message.
                    ErrText = "The Audio Is Already Playing Or It Is The Last File In BPM Mode Categorization"

                Case -46
                    ErrText = "The Audio Is Already Playing Or It Is The First File In BPM Mode Categorization"

                Case -47
                    ErrText = "Given File Number Is Already Playing"

                Case -48
                    ErrText = "FOOBAR2000 Plugin Could Not Be Found In The Application Directory"

                Case -49
                    ErrText = "Music Directory Does Not Have Sufficient Space"

                Case -50
                    ErrText = "There Is No Audio In Clipboard, Copy Audio Somewhere Before Using Pasting"

                Case -51
                    ErrText = "The Sampling Rate For All Default Mode Files Must Be 44100"

                Case -52
                    ErrText = "The Selected File Number Already Contains Some Audio"

                Case -53
                    ErrText = "The Given File Number Does Not Contain Any Audio File"

                Case -54
                    ErrText = "There Are Some Files Marked As Corrupted In Project Directory"

                Case -55
                    ErrText = "Free Mode Musicpack Should Be Located At Selected Path"

                Case -56
                    ErrText = "The Recording Is Unusual Please Restart The Software, Check Audio Source Option In Recording Permission Panel Or Reinstall Soundcard Driver"

                Case -57
                    ErrText = "The MuscPack Already Exists, Do You Want To Replace It"

                Case -58
                    ErrText = "A Deck Should Be Selected To Proceed"

                Case -59
                    ErrText = "The MusicPack Exists Still Loading It"

                Case -60
                    ErrText = "No MusicPack Found At The Selected Path"

                Case -61
                    ErrText = "No Chant Qualified For The Rythm"

                Case -62
                    ErrText = "The Specific Deck Is Not Looped"

                Case -63
                    ErrText = "Fixing Automatic Sync Failed. Please Fix The Sync Manually"

                Case -64
                    ErrText = "Already At The Start Of The Audio"

                Case -65
                    ErrText = "Already At The End Of The Audio"

                Case -66
                    ErrText = "The Capture Card Does Not Support 44100 Sampling Rate Try Recording With Another Capture Card"

                Case -67
                    ErrText = "Silence Is Not Detected In The Recording"

                Case -68
                    ErrText = "Source Is Empty By Default In Recording Permission Panel In Control Panel"

                Case -69
                    ErrText = "The Song Volume Is Maximum Now"

                Case -70
                    ErrText = "There Is No Canceling Any Thing"

                Case -71
                    ErrText = "Language Kars File Changed, Restart The Software To Load The New Language UI"

                Case -72
                    ErrText = "Security Pack In The Music Directory Is Missing"

                Case -73
                    ErrText = "No More Fill Ups In The Selected Fill"

                Case -74
                    ErrText = "No More Fill Outs In The Selected Fill"

                Case -75
                    ErrText = "Silence Files Should Be At File No. 93 To 99"

                Case -76
                    ErrText = "The Beat Could Not Be Removed From The Sync Audio Due To Low Sync Bpm"

                Case -77
                    ErrText = "Given Nick Name Is Already Assigned To A Language"

                Case -78
                    ErrText = "PC settings change alert: Recommended to do a full reinstall of the software and deselect any unwanted default track in the control panel"

                Case -79
                    ' Codes -79 through -82 cover the upper and lower limits for bass and treble.
                    ' Unlike most other messages, they are written in sentence case.
                    ErrText = "Already max bass level"

                Case -80
                    ErrText = "Already max treble level"

                Case -81
                    ErrText = "Already min bass level"

                Case -82
                    ErrText = "Already min treble level"

                Case -83
                    ErrText = "The audio in the mic is too high, kindly say the words clearly or reduce the mic level from sound settings"

                Case -84
                    ErrText = "Kindly make sure that the language name you have entered matches with the language of the selected audio at your desired file number."

                Case -85
                    ErrText = "Equalizers can be applied only in Clips"

                Case -86
                    ErrText = "No Recording Audio Found In The Selected Deck"

                Case -87
                    ErrText = "Already Cut Plate Is Used"

                Case -88
                    ErrText = "The Recording May Cool Down After 10 Minutes, Restart The Soundcard In Recording Permission Panel In Control Panel"

                Case -89
                    ErrText = "Bpm Is Changed, Kindly Set The Bpm Between 60 to 200"

                Case -90
                    ErrText = "The Given File Number Does Not Contain Any Now Playing Audio"

                Case -91
                    ErrText = "The Gain Can Not Be More Than 6 Decibel"

                Case -92
                    ErrText = "An Error Occured Recording May Cool Down After 10 Minutes, Restart The Soundcard In Recording Permission Panel In Control Panel"

                Case -93
                    ErrText = "Can Not Set Intro Outro For Universal Files"

                Case -94
                    ' Visual Basic string literals do not treat backslash as an escape character.
                    ' The backslashes in this message are shown as written, and the literal ends
                    ' at the final quote after the trailing space.
                    ErrText = "Invalid Character Found. Ensure Your Decjstd Or Fillstd Does Not Contain The Following Symbols , . : ? / \ & % $ # { } | % < > \ "

                Case -95
                    ErrText = "First Select The Language From Which Language Translation Has To Be Done"

                Case -96
                    ErrText = "Only Language Translation Of A Deck Audio Is Possible"

                Case -97
                    ' This is the longest message here. The function does not shorten or wrap
                    ' text, so any display that calls it must handle long strings.
                    ErrText = "As All The Beat Signature Variants Are Saved Already In The Current Language File Should Be Saved For All The Variants In Order To Apply That Language Translation"

                Case -98
                    ErrText = "There Is No Object In Note Taking Paper To Save"

                Case -99
                    ErrText = "The Selected Deck Audio Is Not Rythm Matched. Take The Recording Again"

                Case -100
                    ' -100 is the lowest code handled. Values below it, and any value not listed,
                    ' return the empty string set at the start.
                    ErrText = "Make Sure That The Soundcard Is Connected And Restart The Software To Activate Recording"

            End Select


            ' The result is whichever message the matching Case assigned, or the starting empty
            ' string if no Case matched. For example, an Err of -5 returns the
            ' recording-already-started text, and an Err of 0 returns "".
            Return ErrText

        Catch ex As Exception

            ' Because the exception text is returned through the same String path as a normal
            ' message, callers cannot tell from the result alone whether an exception occurred.
            Return ex.Message

        End Try

    End Function

End Module
