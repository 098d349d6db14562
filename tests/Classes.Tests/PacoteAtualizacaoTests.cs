using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Security.Cryptography;
using System.Xml.Linq;
using AtualizaCardapio.Server;
using ICSharpCode.SharpZipLib.Zip;
using Xunit;

// The classes share the central service's port and the working folder: one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Classes.Tests
{
    public class PacoteAtualizacaoTests : IClassFixture<Ambiente>
    {
        readonly Ambiente ambiente;
        public PacoteAtualizacaoTests(Ambiente ambiente) { this.ambiente = ambiente; }

        static void Cria(string banco, string sql)
        {
            try { Ambiente.Sql(banco, sql); } catch (SqlException) { }
        }

        // The update package as RetornaAtualizacao builds it once the licence is read (the
        // licence the check leaves in Parametros): the store's stores listed, Versao.xml written
        // with the base and menu versions, then the central store's menu order zipped as
        // OrdenaCardapio.zip, its hash recorded in Versao.xml
        [Fact]
        public void VersaoEOrdemDoCardapioNoPacote()
        {
            Cria("CLASSESLOJA", "CREATE TABLE [Lojas] ([Código Loja] int NULL, [NOME LOJA] varchar(100) NULL, [DataCardapio] datetime NULL, [CNPJ] varchar(50) NULL)");
            Cria("CLASSESLOJA", "CREATE TABLE [Configurações Geral] ([Versão Sistema] varchar(20) NULL)");
            Cria("CLASSESCENTRAL", "CREATE TABLE [Grupo Subgrupo] ([Código] int NULL, [Grupo] varchar(100) NULL, [Descrição] varchar(100) NULL, [Ordem] int NULL, [Loja] int NULL)");
            Ambiente.Sql("CLASSESLOJA", "DELETE FROM [Lojas]; INSERT INTO [Lojas] ([Código Loja], [NOME LOJA]) VALUES (7, 'LOJA SETE'); DELETE FROM [Configurações Geral]; INSERT INTO [Configurações Geral] VALUES ('3.5')");
            Ambiente.Sql("CLASSESLOJA", "DELETE FROM [Estoque] WHERE [Código Produto] = 999999; INSERT INTO [Estoque] VALUES (999999, 'CARDAPIO 2.11', 7)");
            Ambiente.Sql("CLASSESCENTRAL", "DELETE FROM [Grupo Subgrupo] WHERE [Código] = 9034; INSERT INTO [Grupo Subgrupo] VALUES (9034, 'BEBIDAS', 'SUCOS', 2, 1)");
            string pasta = Path.Combine(ambiente.Pasta, "C:/Ms/SelleRioNet/Atualizacao/");
            Directory.CreateDirectory(pasta);
            Parametros._licencaMisterChef = new LicencaMisterChef() { cnpj = "12345678000199", nomeFantasia = "LOJA TESTE", licenca_Multilojas_Lojas = "1" };

            AtualizacaoServer servidor = new AtualizacaoServer();
            servidor.CarregaLoja();
            List<string> lojas = servidor.RecuperaLojasExistentes();
            typeof(AtualizacaoServer).GetField("_lojasSelecionadas", BindingFlags.Instance | BindingFlags.NonPublic).SetValue(servidor, lojas);
            Assert.True(servidor.GeraVersaoBase());
            servidor.AtualizaOrdenaCardapio();

            Assert.Equal(new[] { "7" }, lojas);
            XDocument versao = XDocument.Load(pasta + "Versao.xml");
            Assert.Equal("3.5", versao.Root.Element("VersaoBase").Element("Versao").Value);
            Assert.Equal("2.11", versao.Root.Element("VersaoCardapio").Element("Versao").Value);
            using (MD5 md5 = MD5.Create())
                Assert.Equal(BitConverter.ToString(md5.ComputeHash(File.ReadAllBytes(pasta + "OrdenaCardapio.zip"))).Replace("-", ""), versao.Root.Element("OrdenaCardapio").Element("Hash").Value);
            using (ZipFile zip = new ZipFile(pasta + "OrdenaCardapio.zip"))
            using (StreamReader leitor = new StreamReader(zip.GetInputStream(zip.GetEntry("OrdenaCardapio.xml"))))
                Assert.Contains("SUCOS", leitor.ReadToEnd());
        }
    }
}
