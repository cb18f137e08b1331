' Three state values; by default Starting is 0, Playing 1 and GameOver 2.
Namespace OriginalNonInternetSpaceshipGame
Public Enum States
    Starting
    Playing
    GameOver
End Enum
End Namespace
