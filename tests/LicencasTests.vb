Imports System.IO
Imports Org.BouncyCastle.Crypto.Generators
Imports Org.BouncyCastle.OpenSsl
Imports Org.BouncyCastle.Security
Imports Torvalor
Imports Torvalor.UniversalForms

''' <summary>
''' Group F: licences and serials. Only the refusals of the licence check are tried: no licence
''' is opened and no valid licence is made.
''' </summary>
Public Class LicencasTests

    ''' <summary>A key pair that is not the one the licence codes were made for, as PEM texts.</summary>
    Private Shared Function ChavesErradas() As String()
        ' Each call makes a fresh RSA pair, so its keys match no licence code any screen holds.
        ' Index 0 is the private key's PEM text and index 1 the public key's, in the order of the
        ' array below.
        Dim gerador As New RsaKeyPairGenerator()
        ' 1024-bit keys from a new SecureRandom; the pair only has to be valid, not the one the
        ' codes were made for.
        gerador.Init(New Org.BouncyCastle.Crypto.KeyGenerationParameters(New SecureRandom(), 1024))
        Dim par As Org.BouncyCastle.Crypto.AsymmetricCipherKeyPair = gerador.GenerateKeyPair()
        Return {par.Private, par.Public}.Select(
            Function(chave)
                Dim texto As New StringWriter()
                Dim escritor As New PemWriter(texto)
                escritor.WriteObject(chave)
                ' PemWriter writes through its own writer, so it is flushed before the
                ' StringWriter's text is read.
                escritor.Writer.Flush()
                Return texto.ToString()
            End Function).ToArray()
    End Function

    ''' <summary>Runs accao with the licences' database (ConexaoDeLicencas' drive path) made new.</summary>
    Private Shared Sub ComBaseDeLicencas(ByVal accao As Action)
        ' A new folder takes the drive root's place, so each call starts from an untouched copy of
        ' the database.
        Dim raiz As String = NovaPasta()
        ' The licences' database is looked for at this fixed path below the root, so its folders
        ' are made before the copy.
        Dim ficheiro As String = Path.Combine(raiz, "C/O SOFTWARE/1-Empresarial/Licencidor378/Licencidor378/bin/Debug/DADOS/MS.accdb")
        Directory.CreateDirectory(Path.GetDirectoryName(ficheiro))
        ' The connection string is split on apostrophes. For a string shaped Provider='…';Data
        ' Source='…', piece 3 is the file path, and that file is copied into place.
        File.Copy(NovaBase().Split("'"c)(3), ficheiro)
        ' Set before the action and cleared in Finally even when an assertion throws, so no later
        ' test sees this root.
        Environment.SetEnvironmentVariable("ACCESS_DRIVE_ROOT", raiz)
        Try
            accao()
        Finally
            Environment.SetEnvironmentVariable("ACCESS_DRIVE_ROOT", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub MenuDeLicencasRegistaUmClienteEEncontraONosDetalhes()
        ComBaseDeLicencas(
            Sub()
                Using ecra As New EvreTro.F0000MENU_SERIAL
                    ecra.Show()
                    ' The licence menu sits inside the serial screen's container, so it is found
                    ' among that container's controls; Single fails the test if there is none or
                    ' more than one.
                    Dim menu As EvreTro.Fz03MenuLicencas = ecra.contentorSala.Controls.OfType(Of EvreTro.Fz03MenuLicencas).Single()
                    ' Only the client's name is typed, after Button3. The NIF 123456789, module VD
                    ' and maximum 2 checked further down are never typed by the test, so the
                    ' dialog supplies them.
                    Dim textos As List(Of String) = NoDialogo(Of EvreTro.FrmLicenca)(menu.Button1,
                        Sub(d)
                            d.Button3.PerformClick()
                            d.textoNomeCliente.Text = "Escola Nsabi"
                            d.Button1.PerformClick()
                        End Sub)
                    ' Two messages, in this order: "True" first, then the success text.
                    Assert.Equal({"True", "Registado com sucesso!"}, textos)

                    ' The same module again is refused; its client is found by its code.
                    Assert.Equal({"Falha ao tentar registar"}, NoDialogo(Of EvreTro.FrmLicenca)(menu.Button1, Sub(d) d.Button1.PerformClick()))
                    Dim visto As String = ""
                    ' Button3 opens the details dialog; its three fields are joined with bars so
                    ' one comparison checks them all.
                    NoDialogo(Of EvreTro.FrmLicencaDetalhes)(menu.Button3, Sub(d) visto = d.textoDesignacao.Text & "|" & d.textoNif.Text & "|" & d.textoMaximo.Text)
                    Assert.Equal("Escola Nsabi|123456789|2", visto)
                    ' Button2 reopens the licence dialog, which now shows the module code and NIF
                    ' just registered.
                    NoDialogo(Of EvreTro.FrmLicenca)(menu.Button2, Sub(d) visto = d.textoCodigoModulo.Text & "|" & d.textoNif.Text)
                    Assert.Equal("VD|123456789", visto)
                End Using
            End Sub)
        ' This runs after the database copy is gone: a Data Source naming a file that does not
        ' exist gives False, not an exception.
        Assert.False(ClienteDeSoftware.existe_conexao("Provider='Microsoft.ACE.OLEDB.12.0';Data Source='/nao/existe.accdb'"))
    End Sub

    <Fact>
    Public Sub NumaBaseNovaNenhumaLicencaEValida()
        Dim con As String = NovaBase()
        Using f As New EvreTro.Frm0000000000
            ' The connection string reaches this screen through its hidden footer label.
            f.rodapeStringDeConexao.Text = con
            f.Show()
            f.Button1.PerformClick()
            ' On an empty licences table the check gives an empty serial, 0 time left and state
            ' False.
            Assert.Equal({"", "0", "False"}, {f.textoSerial.Text, f.textoTempoRestante.Text, f.textoEstado.Text})
            Assert.Equal("xxxxx - Sem licença válida do módulo VD", f.legendaNomeFinal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LicencaExpiradaNaoEValidaEContaAPartirDoRegisto()
        Dim con As String = NovaBase()
        ' With no licence rows there is no installation date, so the lookup gives Nothing.
        Assert.Equal(Nothing, LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(con))
        ' Two VD rows, with dates written as yyyy-MM-dd through @p0. S1 was registered 200 days
        ' ago for 30 days; S2 100 days ago for 60 days.
        Sql(con, "INSERT INTO tb00Licencas (CodigoModulo, Serial, DataRegisto, TempoDaChave) VALUES ('VD', 'S1', @p0, 30)", Date.Today.AddDays(-200).ToString("yyyy-MM-dd"))
        Sql(con, "INSERT INTO tb00Licencas (CodigoModulo, Serial, DataRegisto, TempoDaChave) VALUES ('VD', 'S2', @p0, 60)", Date.Today.AddDays(-100).ToString("yyyy-MM-dd"))

        ' Asked for in lower case, the module code still finds the rows stored as VD.
        Dim licenca As LicencaControladorACC = LicencaControladorACC.BUSCAR_POR_CODIGO_DO_MODULO(con, "vd")
        ' S2 is the licence read. Its expiry is its registration plus its time: today − 100 + 60 =
        ' today − 40, shown as a short date.
        Assert.Equal({"S2", Date.Today.AddDays(-40).ToShortDateString()}, {licenca.Serial, licenca.Data_Expiracao})
        ' TempoDachave is S2's 60 and TempoUltimaChave is S1's 30. Having expired 40 days ago, the
        ' licence has 0 time left, not −40.
        Assert.Equal({60, 30, 0}, {licenca.TempoDachave, licenca.TempoUltimaChave, licenca.Tempo_Restante})
        Assert.False(licenca.Esta_em_dia)
        ' The installation date is the earliest registration, S1's, 200 days ago.
        Assert.Equal(Date.Today.AddDays(-200), LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(con))
        Dim legenda As New Label
        ' APRESENTAR returns False for the expired licence and still writes the label; with True
        ' and Nsabi passed, the text begins TESTE - Nsabi.
        Assert.False(LicencaControladorACC.APRESENTAR(con, "VD", legenda, True, "Nsabi"))
        Assert.Equal("TESTE - Nsabi - Sem licença válida do módulo VD", legenda.Text)
    End Sub

    <Fact>
    Public Sub SerialComTempoPassadoOuTextoQueNaoESerialNaoDaTempo()
        ' 3 months, module ps, NIF 5417-ab.
        Dim serial As New SerialNataCodificador(3, "ps", "5417-ab")
        ' The raw serial pads the months to two digits and joins the three parts with hyphens; the
        ' final serial is encoded and differs from it.
        Assert.Equal("03-ps-5417-ab", serial.Serial_bruto)
        Assert.NotEqual(serial.Serial_bruto, serial.Serial_final)
        ' Decoding the final serial gives back all three parts.
        Dim lido As New SerialNataDescodificador(serial.Serial_final)
        Assert.Equal({"3", "ps", "5417-ab"}, {CStr(lido.Tempo_de_Uso), lido.CodigoDoModulo, lido.NifDoSerial})
        ' Installed 4 months ago with 3 months of use: the time ran out a month ago, so 0 is left.
        Assert.Equal(0, New SerialNataCalculador(serial.Serial_final, Date.Today.AddMonths(-4)).Tempo_Restante)

        ' The plain text is not a serial: no months, no module, no time.
        Dim naoSerial As New SerialNataDescodificador(serial.Serial_bruto)
        ' For text that is no serial, the decoder gives 0 months and an empty module and NIF
        ' instead of throwing.
        Assert.Equal({"0", "", ""}, {CStr(naoSerial.Tempo_de_Uso), naoSerial.CodigoDoModulo, naoSerial.NifDoSerial})
        ' An empty serial gives no time either.
        Assert.Equal(0, New SerialNataCalculador("", Date.Today).Tempo_Restante)
    End Sub

    <Fact>
    Public Sub SerialRemotoRecusaAsLicencasSemAChavePrivadaCerta()
        Dim con As String = NovaBase()
        Using ecra As New EvreTro.F000SERIAL_REMOTO
            ecra.Show()
            ' The screen's buttons take the connection from this shared variable, which is set
            ' after Show.
            EvreTro.Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO = con
            ' B18 opens FrmRegisto11 with its key box empty: refused as it opens.
            Dim codigo As String = Nothing
            ' The second delegate gets each dialog the click opens. The licence code in its hidden
            ' footer is kept for the next step, and the dialog closes once shown so the click
            ' returns.
            Dim textos As List(Of String) = Mensagens(Sub() ecra.Button18.PerformClick(),
                Sub(d)
                    codigo = CType(d, EvreTro.FrmRegisto11).rodapeCodigoLicenca.Text
                    AddHandler d.Shown, Sub() d.Close()
                End Sub)
            Assert.StartsWith("Introduza a chave privada", textos.Single())
            ' A wrong key typed into its box is refused too, and no field is filled.
            Dim campos As String
            Using d As New EvreTro.FrmRegisto11
                d.rodapeCodigoLicenca.Text = codigo
                d.rodapeStringDeConexao.Text = con
                ' Opening the dialog raises the empty-key refusal; Mensagens takes that message so
                ' it does not stop the test.
                Mensagens(Sub() d.Show())
                ' The private key of a pair made just now, which cannot open the code.
                d.textoChavePrivada.Text = ChavesErradas()(0)
                Assert.StartsWith("A chave privada não abre este código de licença", Mensagens(Sub() d.Button1.PerformClick()).Single())
                ' The five fields are joined so one empty-string check covers every field the
                ' refusal must leave unfilled.
                campos = d.textoSerial.Text & d.textoCodigoModulo.Text & d.textoNIF.Text & d.textoNomeModulo.Text & d.textoTempo.Text
            End Using
            Assert.Equal("", campos)

            ' B1 passes on the empty key boxes; B19's remote server accepts nothing; B2 finds no licence.
            Assert.StartsWith("Introduza a chave privada", NoDialogo(Of FrmRegistoMAIS)(ecra.Button1, Sub(d) d.Button1.PerformClick()).Single())
            ' Button19's dialog reaches a MySQL server that accepts no licence here, so its
            ' Button1 yields this single refusal.
            Assert.StartsWith("O servidor de licenças (MySQL) não aceitou", NoDialogo(Of FrmRegistoDeLicencaMYSQl)(ecra.Button19, Sub(d) d.Button1.PerformClick()).Single())
            ' On an empty table, Button2's older registration dialog leaves the serial empty and
            ' the time 0, so the two joined read "0".
            NoDialogo(Of EvreTro.FrmRegistoANTIGO)(ecra.Button2,
                Sub(d)
                    d.Button1.PerformClick()
                    campos = d.textoSerial.Text & d.textoTempo.Text
                End Sub)
            Assert.Equal("0", campos)
        End Using
        ' None of the refused paths wrote a row: the count, read back as a Long, is 0.
        Assert.Equal(0L, Sql(con, "SELECT COUNT(*) FROM tb00Licencas"))
    End Sub

    <Fact>
    Public Sub APublicaNoLugarDaPrivadaERecusada()
        Dim licenca As Licencas = Nothing
        ' The code is 128 zero bytes in Base64, and the public PEM of a new pair is passed where
        ' the private key goes. The constructor reports the refusal as a message rather than
        ' throwing, so licenca is still assigned.
        Dim textos As List(Of String) = Mensagens(Sub() licenca = New Licencas(Convert.ToBase64String(New Byte(127) {}), ChavesErradas()(1)))
        Assert.StartsWith("A chave privada não abre este código de licença", textos.Single())
        ' After the refusal, both the decrypted licence text and the module code are empty
        ' strings.
        Assert.Equal({"", ""}, {licenca.LicencaDescriptografadaEncriptada, licenca.CodigoModulo})
    End Sub

    <Fact>
    Public Sub Serial2CodificaDescodificaDaOTempoEGuardaAChave()
        Using f As New EvreTro.F01Serial2
            f.Show()
            ' Button1 builds the raw serial from the screen's own starting values: 6 months,
            ' module VD, NIF 5000123456.
            f.Button1.PerformClick()
            Assert.Equal("06-VD-5000123456", f.textoSerialBruto.Text)
            ' Button2 decodes that serial back into the three labels.
            f.Button2.PerformClick()
            Assert.Equal({"6", "VD", "5000123456"}, {f.legendaDias2.Text, f.legendaModulo2.Text, f.legendaNif2.Text})
            f.textoDataInstalacao.Value = Date.Today.AddDays(-10)
            f.Button6.PerformClick()
            ' The time left runs from the installation date plus the serial's 6 months back to
            ' today, in whole days. Installed 10 days ago, this is six months less 10 days.
            Assert.Equal(CStr((Date.Today.AddDays(-10).AddMonths(6) - Date.Today).Days), f.legendaTempoRestante.Text)

            ' B4 saves the key file beside the program, B3 loads it back, B5 shows it.
            Try
                f.textoChave.Text = "CHAVE-DE-TESTE"
                ' Button4 writes the key to SigenataNsabi.torvalor in the startup folder. The box
                ' is then emptied, so Button3's reload shows the key came from the file.
                f.Button4.PerformClick()
                f.textoChave.Text = ""
                f.Button3.PerformClick()
                Assert.Equal("CHAVE-DE-TESTE", f.textoChave.Text)
                f.Button5.PerformClick()
                ' Button5 shows the key and an empty installation date.
                Assert.Equal({"CHAVE-DE-TESTE", ""}, {f.legendaChave.Text, f.legendaDataInstalacao.Text})
            Finally
                ' The key file is removed even when an assertion fails, so no later run finds it
                ' beside the program.
                File.Delete(Path.Combine(Application.StartupPath, "SigenataNsabi.torvalor"))
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UniversalMostraQueNaoHaLicencaEGuardaAUltimaDataDeLogin()
        Dim con As String = NovaBase()
        ComBaseDeLicencas(
            Sub()
                Using ecra As New EvreTro.Fm0000UNIVERSAL
                    ecra.Show()
                    ecra.rodapeStringDeConexao.Text = con
                    EvreTro.Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO = con
                    Dim texto As String = Nothing
                    ' Button2's about dialog shows the placeholder NIF and says module PS has no
                    ' licence, since the new base holds none.
                    NoDialogo(Of Frm00SobreRegisto)(ecra.Button2, Sub(d) texto = d.legendaTexto.Text)
                    Assert.Equal("NIF 000000 - Sem licença válida do módulo PS", texto)
                    ' Button3's registration, with its key boxes empty, is refused with the
                    ' private-key message.
                    Assert.StartsWith("Introduza a chave privada", NoDialogo(Of FrmRegistoDeLicenca)(ecra.Button3, Sub(d) d.Button1.PerformClick()).Single())
                    NoDialogo(Of FrmLicencaDetalhada)(ecra.Button4, Sub(d) texto = d.legendaTexto.Text)
                    Assert.EndsWith("Estado: sem licença válida", texto)

                    ' B5 stores the last login, B6 reads it, B7 and B8: the clock was not set back.
                    Dim textos As List(Of String) = Mensagens(
                        Sub()
                            ' The messages come in click order: B5's success, B6's stored date,
                            ' B7's True, B9's empty date and B10's text, checked index by index
                            ' below.
                            ecra.Button5.PerformClick()
                            ecra.Button6.PerformClick()
                            ecra.Button7.PerformClick()
                            ecra.Button9.PerformClick()
                            ecra.Button10.PerformClick()
                        End Sub)
                    ' B6 must show the date B5 just stored; B9's text is what an empty Date
                    ' becomes as a string.
                    Assert.Equal({"Actualizador com sucesso", CStr(ControladorDeData.BUSCAR_DATA_DO_ULTIMO_LOGIN(con)), "True", CStr(CDate(Nothing))}, textos.Take(4))
                    ' B10 gives either an empty text or six or more groups of two upper-case hex
                    ' digits joined by hyphens.
                    Assert.Matches("^([0-9A-F]{2}(-[0-9A-F]{2}){5,})?$", textos(4))
                    NoDialogo(Of FrmMensagemDataRecuada)(ecra.Button8, Sub(d) texto = d.legendaTexto.Text)
                    Assert.StartsWith("A data do computador está certa", texto)

                    ' A last login later than now: the clock was set back; it is said and nothing is stored.
                    Sql(con, "UPDATE tb00UltimoLogin SET DataDoUltimoLogin = @p0", Date.Today.AddDays(1).ToString("yyyy-MM-dd"))
                    ' With the stored date set to tomorrow, B7 returns False and B5 refuses to
                    ' store today's date, in that order.
                    Assert.Equal({"False", "Falha ao actualizaro"}, Mensagens(
                        Sub()
                            ecra.Button7.PerformClick()
                            ecra.Button5.PerformClick()
                        End Sub))
                    NoDialogo(Of FrmMensagemDataRecuada)(ecra.Button8, Sub(d) texto = d.legendaTexto.Text)
                    Assert.StartsWith("A data do computador foi recuada", texto)
                    ' The date set one day ahead is still the one kept.
                    Assert.Equal(Date.Today.AddDays(1), ControladorDeData.BUSCAR_DATA_DO_ULTIMO_LOGIN(con))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SemUltimoLoginGuardadoADataNaoContaComoRecuada()
        Dim con As String = NovaBase()
        ' A new base holds no last login, so the read gives Nothing.
        Assert.Equal(Nothing, ControladorDeData.BUSCAR_DATA_DO_ULTIMO_LOGIN(con))
        ' When no date is stored, the clock counts as not set back: True.
        Assert.True(ControladorDeData.ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(con))
        ' Each login replaces the one date kept.
        Assert.True(ControladorDeData.ACTUALIZAR_DATA_DE_ULTIMO_LOGIN(con))
        Assert.True(ControladorDeData.ACTUALIZAR_DATA_DE_ULTIMO_LOGIN(con))
        ' Two updates leave a single row, and the count is read back as a Long.
        Assert.Equal(1L, Sql(con, "SELECT COUNT(*) FROM tb00UltimoLogin"))
    End Sub

End Class
