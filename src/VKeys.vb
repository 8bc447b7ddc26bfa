''' <summary>
''' Windows virtual-key codes handed to GetKeyState.
''' </summary>
Public Enum VKeys
    VK_CAPSLOCK = &H14
End Enum
