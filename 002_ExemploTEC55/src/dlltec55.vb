''' <summary>
''' Imports routines from the native library tec55.dll, plus Sleep from kernel32, as module-level
''' methods that the rest of the program can call directly.
''' </summary>
Module dlltec55


    Declare Function OpenTec55 Lib "tec55.dll" () As Integer
    Declare Sub CloseTec55 Lib "tec55.dll" ()
    Declare Sub Reset Lib "tec55.dll" ()
    Declare Sub SetNumL Lib "tec55.dll" (ByVal OnOff As Integer)
    Declare Sub SetCapsL Lib "tec55.dll" (ByVal OnOff As Integer)
    Declare Sub BeepOn Lib "tec55.dll" (ByVal OnOff As Integer)
    Declare Sub BeepKeyOn Lib "tec55.dll" (ByVal OnOff As Integer)
    Declare Sub SetAutoRepeat Lib "tec55.dll" (ByVal OnOff As Integer)
    Declare Sub SetCard Lib "tec55.dll" (ByVal OnOff As Integer)
    ''' <summary>
    ''' ByRef As Byte hands native code the address of one byte rather than an array, so the caller
    ''' decides how large the receiving buffer is.
    ''' </summary>
    Declare Sub GetMCRBuf Lib "tec55.dll" (ByRef ReadBuf As Byte)
    Declare Sub FormFeed Lib "tec55.dll" ()
    Declare Sub LineFeed Lib "tec55.dll" ()
    Declare Sub CarRet Lib "tec55.dll" ()
    Declare Sub BackSpace Lib "tec55.dll" ()
    Declare Sub DispCh Lib "tec55.dll" (ByVal ch As Byte)
    ''' <summary>
    ''' A Declare without a charset modifier marshals String as ANSI text.
    ''' </summary>
    Declare Sub DispStr Lib "tec55.dll" (ByVal str As String)
    ''' <summary>
    ''' The image is passed the same way as in GetMCRBuf, and qtdBytes reports its length
    ''' separately.
    ''' </summary>
    Declare Sub DispGraph Lib "tec55.dll" (ByVal qtdBytes As Integer, ByRef bytes As Byte, ByVal TamX As Integer, ByVal TamY As Integer)
    Declare Sub GoToXY Lib "tec55.dll" (ByVal lin As Integer, ByVal col As Integer)
    Declare Sub Contraste Lib "tec55.dll" (ByVal valor As Integer)
    Declare Sub SetCursorON Lib "tec55.dll" (ByVal OnOff As Integer)
    Declare Sub SetFontExtendida Lib "tec55.dll" (ByVal OnOff As Integer)
    Declare Sub SetEcho Lib "tec55.dll" (ByVal OnOff As Integer, ByVal OnOffSenha As Integer)
    ''' <summary>
    ''' Sleep blocks the calling thread for the given milliseconds.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" (ByVal DwMilliseconds As Integer)

End Module
