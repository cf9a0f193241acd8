''' <summary>Engine player indexes of the two decks (as MainModule.PLAYER1/PLAYER2).</summary>
Public Enum PlayerIndex
    PLAYER1 = 0
    PLAYER2 = 1
End Enum

''' <summary>Engine players that have VU meters: the decks, then the two sampler decks.</summary>
Public Enum E_Player_Index
    DECK_A = 0
    DECK_B = 1
    SAMPLER_DECK_A = 2
    SAMPLER_DECK_B = 3
End Enum

Public Enum enumPlayer
    ePlayer1 = 0
    ePlayer2 = 1
End Enum

''' <summary>Engine players: decks 0/1, monitoring 4, sampler pads 5..36.</summary>
Public Enum enumWMP_Player
    ePlayer1 = 0
    ePlayer2 = 1
    eMonitoringPlayer = 4
    eSoundFX1 = 5
    eSoundFX32 = 36
End Enum

''' <summary>The engine's playlist table.</summary>
Public Enum enumTable
    tblPlayList = 0
End Enum

Public Enum enumPlayerDeck
    deckA = 0
End Enum

Public Enum ShowDiscSize
    BytesSize
    ConvertedSize
End Enum
