' Three size values whose default underlying integers run 0, 1, 2 in the listed order.
Namespace OriginalNonInternetSpaceshipGame
Public Enum AlienSize
    Small
    Medium
    Large
End Enum
End Namespace
