/*
 * Acts as the entry point. When run interactively it installs or uninstalls the assembly's Windows
 * services; when started as a service it creates and runs every ServiceBase subclass in the
 * assembly. Both unhandled-exception hooks log through the single claErro instance.
 */
using ClassesMisterChefNet;
using RenroNex.Extensions;
using System;
using System.Linq;
using System.Reflection;
using System.ServiceProcess;
using System.Configuration.Install;

namespace GardaNex
{
    static class Program
    {
        private static claErro m_claErro;

        static void Main(string[] args)
        {
            AppDomain.CurrentDomain.UnhandledException += new UnhandledExceptionEventHandler(CurrentDomain_UnhandledException);
            System.Windows.Forms.Application.ThreadException += Application_ThreadException;
            m_claErro = new claErro();

            if (Environment.UserInteractive)
            {
                // The arguments are joined with no separator. Any value other than /install or
                // /uninstall, including no arguments at all, does nothing.
                string parameter = string.Concat(args);
                switch (parameter)
                {
                    case "/install":
                        {
                            // Any existing registration is removed first, so an already-registered
                            // service does not block the new install.
                            Uninstall();
                            ManagedInstallerClass.InstallHelper(new[] { Assembly.GetExecutingAssembly().Location });
                            break;
                        }
                    case "/uninstall":
                        {
                            Uninstall();
                            break;
                        }
                }
            }
            else
            {
                var servicesToRun = Assembly.GetExecutingAssembly().GetTypes().Where(a => a.IsSubclassOf(typeof(ServiceBase))).Select(a => Activator.CreateInstance(a) as ServiceBase).ToArray();
                ServiceBase.Run(servicesToRun);
            }
        }

        private static void Uninstall()
        {
            try
            {
                var servicosDeveInstalar = Assembly.GetExecutingAssembly().GetTypes().Where(a => a.IsSubclassOf(typeof(ServiceBase)));
                // This uninstalls only if a current service of this assembly, or any name in
                // SERVICOS_OBSOLETOS, is registered. Each check creates the service just to read
                // its ServiceName.
                if (servicosDeveInstalar.Any(a => ServiceController.GetServices().Any(b => b.ServiceName == ((ServiceBase)Activator.CreateInstance(a)).ServiceName)) || Constantes.SERVICOS_OBSOLETOS.Any(a => ServiceController.GetServices().Any(b => b.ServiceName == a)))
                {
                        ManagedInstallerClass.InstallHelper(new[] { "/u", Assembly.GetExecutingAssembly().Location });
                }
            }
            catch (Exception) { }
        }

        static void CurrentDomain_UnhandledException(object sender, UnhandledExceptionEventArgs e)
        {
            var exception = e.ExceptionObject as Exception;
            // ExceptionObject is not always an Exception. In that case as returns null and nothing
            // is logged.
            if (exception != null)
            {
                m_claErro.GravaLogErro(exception.GetInception(), TextoAdicional: "");
            }
        }

        static void Application_ThreadException(object sender, System.Threading.ThreadExceptionEventArgs e)
        {
            var exception = e.Exception;
            if (exception != null)
            {
                m_claErro.GravaLogErro(exception.GetInception(), TextoAdicional: "");
            }
        }
    }
}
