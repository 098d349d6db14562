// Stands in for the fan club's FTP server (the Sócio Torcedor integration host): an FTP server on
// 127.0.0.1 (FubarDev.FtpServer) whose root folder holds OUT (member and product lists for the
// stores) and IN (the stores' sales files). It signs in the one user and password it is started with.
// Use: mono Ftp.exe <root folder> <port> <user> <password>
using System;
using System.IO;
using System.Security.Claims;
using System.Threading;
using System.Threading.Tasks;
using FubarDev.FtpServer;
using FubarDev.FtpServer.AccountManagement;
using FubarDev.FtpServer.FileSystem.DotNet;
using Microsoft.Extensions.DependencyInjection;

namespace Ftp
{
    public static class Servidor
    {
        public static void Main(string[] args)
        {
            Iniciar(args[0], int.Parse(args[1]), args[2], args[3]);
            Thread.Sleep(Timeout.Infinite);
        }

        public static IFtpServerHost Iniciar(string raiz, int porta, string usuario, string senha)
        {
            Directory.CreateDirectory(Path.Combine(raiz, "OUT"));
            Directory.CreateDirectory(Path.Combine(raiz, "IN"));
            ServiceCollection servicos = new ServiceCollection();
            servicos.Configure<DotNetFileSystemOptions>(o => o.RootPath = raiz);
            servicos.Configure<FtpServerOptions>(o => { o.ServerAddress = "127.0.0.1"; o.Port = porta; });
            servicos.AddFtpServer(b => b.UseDotNetFileSystem());
            servicos.AddSingleton<IMembershipProvider>(new Usuario(usuario, senha));
            IFtpServerHost host = servicos.BuildServiceProvider().GetRequiredService<IFtpServerHost>();
            host.StartAsync(CancellationToken.None).Wait();
            return host;
        }

        private class Usuario : IMembershipProvider
        {
            private readonly string nome, senha;
            public Usuario(string nome, string senha) { this.nome = nome; this.senha = senha; }

            public Task<MemberValidationResult> ValidateUserAsync(string username, string password)
            {
                if (username != nome || password != senha)
                    return Task.FromResult(new MemberValidationResult(MemberValidationStatus.InvalidLogin));
                ClaimsPrincipal usuario = new ClaimsPrincipal(new ClaimsIdentity(new[] { new Claim(ClaimTypes.Name, username) }, "ftp"));
                return Task.FromResult(new MemberValidationResult(MemberValidationStatus.AuthenticatedUser, usuario));
            }
        }
    }
}
