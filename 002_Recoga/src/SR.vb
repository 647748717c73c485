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
    Public Const cerrar_sesion As String = "salir del comando"
    Public Const apagar_sistema As String = "obradoiro alvaro de luna"
    Public Const dormir_sistema As String = "obradoiro santa bárbara"
    Public Const reiniciar_sistema As String = "obradoiro camilo de josé cela"
    Public Const hibernar_sistema As String = "obradoiro washington"
End Module
