' STAND-IN for resultados.exe, the suite's results downloader, which fetches new draws from the
' lottery's server into QuinaResultado.txt. That program and that server are not here. This
' stand-in only says so and exits: it downloads nothing, invents no draws and leaves
' QuinaResultado.txt as it is.
Module Resultados

    Function Main() As Integer
        System.Console.WriteLine("resultados.exe (stand-in): this is not the results downloader; no draws were downloaded. QuinaResultado.txt is unchanged.")
        Return 0
    End Function

End Module
