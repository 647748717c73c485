''' <summary>
''' The spoken command phrases, as the engine hands them back: the grammar's words in lower case,
''' joined by one space. gramatica.xml holds one rule with each phrase.
''' </summary>
Module SR
    Public Const Navegador_PCR As String = "comanda de ferrer"
    Public Const Navegador_PCR_CLOSE As String = "cerrar navegador"
    Public Const PC_Suit As String = "joker"
    Public Const financiacion As String = "paypal"
    Public Const info_ranges As String = "info ranges"
    Public Const personal As String = "abrir explorador de archivos"
    Public Const Outlook_365 As String = "moll de llevant"
    Public Const Regularizaine As String = "leiaap"
    Public Const twitter As String = "twitter"
    Public Const Nucleo_activo As String = "nucleo activo"
    Public Const sms As String = "moll del racó"
    Public Const twwitth As String = "salir del comando"
    Public Const twwitth_apagar_sistema As String = "obradoiro alvaro de luna"
    Public Const twwitth_dormir As String = "obradoiro santa bárbara"
    Public Const twwitth_reniciar As String = "obradoiro camilo de josé cela"
    Public Const twwitth_hibernar As String = "obradoiro washington"
End Module
