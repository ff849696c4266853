Imports System.IO

''' <summary>
''' Turns an XML file into a PDF with an XSL-FO stylesheet, running Apache FOP (the fop command).
''' </summary>
Public Class GeneraPdf
    ''' <summary>
    ''' True when fop ended well and the PDF was written.
    ''' </summary>
    Public Function generapdf(ByVal xml As String, ByVal xsl As String, ByVal pdf As String) As Boolean
        If File.Exists(pdf) Then File.Delete(pdf)
        Dim Inicio As New ProcessStartInfo("fop")
        Inicio.Arguments = "-xml """ & xml & """ -xsl """ & xsl & """ -pdf """ & pdf & """"
        Inicio.UseShellExecute = False
        Using Proceso As Process = Process.Start(Inicio)
            Proceso.WaitForExit()
            Return Proceso.ExitCode = 0 And File.Exists(pdf)
        End Using
    End Function
End Class
