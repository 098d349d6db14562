// Stands in for the FTP servers the suite reaches, on 127.0.0.1 (FubarDev.FtpServer): the fan club's
// (the Sócio Torcedor integration host), whose root folder holds OUT (member and product lists for
// the stores) and IN (the stores' sales files), and the vendor's sites www.vendor.example and
// www.fornecedor.example (the hosts file names this machine for them), whose folder site/ beside
// this file holds the De Olho no Imposto tables (OlhoNoImposto/<version>/Scripts) and the blank
// product sheet (database/96700001/MisterChef). Each user it is started with signs in with its own
// password to a root folder of its own.
// Use: mono Ftp.exe <root folder> <port> <user> <password> [<user> <password> <root folder>]...
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Security.Claims;
using System.Threading;
using System.Threading.Tasks;
using FubarDev.FtpServer;
using FubarDev.FtpServer.AccountManagement;
using FubarDev.FtpServer.AccountManagement.Directories;
using FubarDev.FtpServer.FileSystem;
using FubarDev.FtpServer.FileSystem.DotNet;
using Microsoft.Extensions.DependencyInjection;

namespace Ftp
{
    public static class Servidor
    {
        public static void Main(string[] args)
        {
            Iniciar(args[0], int.Parse(args[1]), args[2], args[3], args.Skip(4).ToArray());
            Thread.Sleep(Timeout.Infinite);
        }

        // outras: more users, each as user, password, root folder
        public static IFtpServerHost Iniciar(string raiz, int porta, string usuario, string senha, params string[] outras)
        {
            Directory.CreateDirectory(Path.Combine(raiz, "OUT"));
            Directory.CreateDirectory(Path.Combine(raiz, "IN"));
            Usuarios usuarios = new Usuarios();
            usuarios.Adiciona(usuario, senha, raiz);
            for (int i = 0; i + 2 < outras.Length; i += 3)
                usuarios.Adiciona(outras[i], outras[i + 1], outras[i + 2]);
            ServiceCollection servicos = new ServiceCollection();
            servicos.Configure<DotNetFileSystemOptions>(o => o.RootPath = Path.GetPathRoot(Path.GetFullPath(raiz)));
            servicos.Configure<FtpServerOptions>(o => { o.ServerAddress = "127.0.0.1"; o.Port = porta; });
            servicos.AddFtpServer(b => b.UseDotNetFileSystem());
            servicos.AddSingleton<IMembershipProvider>(usuarios);
            servicos.AddSingleton<IAccountDirectoryQuery>(usuarios);
            ServiceProvider provedor = servicos.BuildServiceProvider();
            IFtpServerHost host = provedor.GetRequiredService<IFtpServerHost>();
            // the server counts as started before its port listens: the listener's start is waited for
            IFtpServer servidor = provedor.GetRequiredService<IFtpServer>();
            ManualResetEventSlim ouvindo = new ManualResetEventSlim();
            servidor.ListenerStarted += (s, e) => ouvindo.Set();
            Task.Run(() => host.StartAsync(CancellationToken.None)).Wait();
            while (!ouvindo.Wait(100) && servidor.Status != FtpServiceStatus.Stopped) { }
            return new Hospedeiro(host);
        }

        // the server's start and stop run off the caller's synchronization context: a caller on a
        // window's thread that waits for them would otherwise hold up their awaits (as Iniciar's start)
        private class Hospedeiro : IFtpServerHost
        {
            private readonly IFtpServerHost host;

            public Hospedeiro(IFtpServerHost host) { this.host = host; }

            public Task StartAsync(CancellationToken cancellationToken) => Task.Run(() => host.StartAsync(cancellationToken));

            public Task StopAsync(CancellationToken cancellationToken) => Task.Run(() => host.StopAsync(cancellationToken));
        }

        private class Usuarios : IMembershipProvider, IAccountDirectoryQuery
        {
            private readonly Dictionary<string, KeyValuePair<string, string>> contas = new Dictionary<string, KeyValuePair<string, string>>();

            public void Adiciona(string nome, string senha, string raiz)
            {
                contas[nome] = new KeyValuePair<string, string>(senha, Path.GetFullPath(raiz));
            }

            public Task<MemberValidationResult> ValidateUserAsync(string username, string password)
            {
                if (!contas.TryGetValue(username, out var conta) || password != conta.Key)
                    return Task.FromResult(new MemberValidationResult(MemberValidationStatus.InvalidLogin));
                return Task.FromResult(new MemberValidationResult(MemberValidationStatus.AuthenticatedUser, new ClaimsPrincipal(new ClaimsIdentity(new[] { new Claim(ClaimTypes.Name, username) }, "ftp"))));
            }

            // the user's own root folder
            public IAccountDirectories GetDirectories(IAccountInformation conta)
            {
                return new GenericAccountDirectories(contas[conta.User.Name].Value, null);
            }
        }
    }
}
