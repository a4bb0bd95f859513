''' <summary>
''' The meaning of the Integer result is not defined here, so callers and implementers must agree on
''' it.
''' </summary>
Public Interface ID2MainFormInterface

    ''' <summary>
    ''' werden von anderen Prozessen Befehle an dieses Programm geschickt wird dieses Eventhandler aufgerufen. Die empfangenen Befehle werden von diesem Eventhandler weitergegeben an den Parser
    ''' </summary>
    ''' <param name="sender">welcher anwendung oder Gerät sendet den Befehl</param>
    ''' <param name="kommando">Welcher Befehl wird gesendet</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function VerarbeiteLokalenBefehl(ByVal sender As String, ByVal kommando As String) As Integer

End Interface
