Public Class HilfeTests

    <Fact>
    Public Sub HilfedateiLiegtNebenDemProgramm()
        ' The Help menu opens DeathTime3_help.chm from the folder of the program (CodeBase, not
        ' the shadow copy the tests run from).
        Dim Ordner As String = IO.Path.GetDirectoryName(New Uri(GetType(BrasaVex).Assembly.CodeBase).LocalPath)
        Dim Datei As New IO.FileInfo(IO.Path.Combine(Ordner, "DeathTime3_help.chm"))
        Assert.True(Datei.Exists)
        ' A compiled help file begins with the signature ITSF.
        Using Lesen As IO.FileStream = Datei.OpenRead()
            Dim Kopf(3) As Byte
            Lesen.Read(Kopf, 0, 4)
            Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(Kopf))
        End Using
    End Sub

End Class
