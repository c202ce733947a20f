' The server stand-ins, one program apart from LANMETO: starts each on the address that its
' setting's default names (src/My/MySettings.*.vb) and waits. The S3 objects are kept in the folder
' "s3" beside this program, the establishment service's purchases in "melrotro-compras.txt".
' Started in the background by stubs/start-servidores.sh.
Module Servidores
    Sub Main()
        Call New ServidorS3("http://127.0.0.1:9200/", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "s3")).Iniciar() ' url_s3
        Call New ServicioMelrotro("http://127.0.0.1:9201/", New Dictionary(Of String, String) From {{"comercio7", "clave7"}},
                                  IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "melrotro-compras.txt")).Iniciar() ' url_melrotro
        ' url_registro_viajeros and url_tbai_gipuzkoa / url_tbai_araba share port 9202 (by path).
        Call New RegistroViajeros("http://127.0.0.1:9202/", "YOUR_SIGNATURE_SECRET").Iniciar()
        Call New HaciendaTicketBAI("http://127.0.0.1:9202/tbai/gipuzkoa/").Iniciar()
        Call New HaciendaTicketBAI("http://127.0.0.1:9202/tbai/araba/").Iniciar()
        Call New ServicioFerry("http://127.0.0.1:9203/", "YOUR_API_SECRET").Iniciar() ' url_ferry
        Call New ServidorCobros("http://127.0.0.1:9210/").Iniciar() ' url_cobro
        Console.WriteLine("Servidores: 127.0.0.1:9200-9203, 9210")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
