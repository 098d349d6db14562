/*
 * Registers Windows service installers for every ServiceBase subclass in the assembly named by the
 * first command-line argument and, when uninstalling, for a list of obsolete service names as
 * well. The constructor reads the mode from the second argument, adds one ServiceInstaller per
 * service plus a single process installer, and then hooks the install events. After install, each
 * registered service is started. Before uninstall, each present service is stopped and awaited,
 * and after uninstall the code polls until each name is gone from the service list. Exceptions
 * while starting or stopping are caught and ignored.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Configuration.Install;
using System.Linq;
using System.Reflection;
using System.ServiceProcess;
namespace GardaNex
{
    [RunInstaller(true)]
    public class MyWindowsServiceInstaller : Installer
    {
        private ServiceInstaller serviceInstaller;
        private ServiceProcessInstaller processInstaller;
        private bool uninstallMode = false;

        #region Construtor
        /// <summary>
        /// Adiciona a tarefa de instalar windows servers
        /// </summary>
        public MyWindowsServiceInstaller()
        {
            // With one argument or fewer, nothing is registered and no event is hooked, so the
            // installer does nothing.
            string[] args = Environment.GetCommandLineArgs();

            // Verifica se está rodando no modo de instalação
            if (args != null && args.Length > 1)
            {
                {
                    // Any second argument other than "/uninstall" (case-insensitive) counts as
                    // install mode, for example "/install".
                    this.uninstallMode = args[1].Equals("/uninstall", StringComparison.CurrentCultureIgnoreCase);

                    // args[0] is the running program's path; every type deriving from ServiceBase
                    // is created through its parameterless constructor only to read its
                    // ServiceName.
                    IEnumerable<Type> types =
                        Assembly.LoadFrom(args[0])
                            .GetTypes()
                            .Where((a) => a.IsSubclassOf(typeof(ServiceBase)));

                    foreach (Type type in types)
                    {
                        ServiceBase serviceBase = (Activator.CreateInstance(type) as ServiceBase);
                        this.adicionarServicoInstaller(serviceBase.ServiceName);
                    }

                    // Se estiver desinstalando, garante que os serviços obsoletos também serão removidos
                    if (this.uninstallMode)
                    {
                        // Obsolete names are added only during uninstall, and
                        // adicionarServicoInstaller keeps only those that still exist on the
                        // machine.
                        foreach (string serviceName in Constantes.SERVICOS_OBSOLETOS)
                        {
                            this.adicionarServicoInstaller(serviceName);
                        }
                    }

                    // A single process installer covers all services, so every one runs under
                    // LocalSystem.
                    this.processInstaller = new ServiceProcessInstaller() { Account = ServiceAccount.LocalSystem };
                    this.Installers.Add(this.processInstaller);

                    this.BeforeUninstall += new InstallEventHandler(this.MyWindowsServiceInstaller_BeforeUninstall);
                    this.AfterUninstall += new InstallEventHandler(this.MyWindowsServiceInstaller_AfterUninstall);
                    this.AfterInstall += new InstallEventHandler(this.MyWindowsServiceInstaller_AfterInstall);
                }
            }
        }
        #endregion

        #region Métodos
        /// <summary>
        /// Adiciona novo serviço na lista de instalação
        /// </summary>
        /// <param name="serviceName"></param>
        private void adicionarServicoInstaller(string serviceName)
        {
            // The field is overwritten on each call; the Installers collection holds every
            // instance, and the event handlers read them back with OfType.
            this.serviceInstaller = new ServiceInstaller();
            this.serviceInstaller.ServiceName = serviceName;
            this.serviceInstaller.DisplayName = serviceName;
            this.serviceInstaller.StartType = ServiceStartMode.Automatic;

            // In install mode every name is added; in uninstall mode a name is added only if a
            // service with that exact, case-sensitive name exists now.
            if (!this.uninstallMode || ServiceController.GetServices().Any(b => b.ServiceName == serviceName))
            {
                this.Installers.Add(this.serviceInstaller);
            }
        }

        /// <summary>
        /// Inicia o serviço instalado se não for uma operação de desinstalação
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void MyWindowsServiceInstaller_AfterInstall(object sender, InstallEventArgs e)
        {
            try
            {
                IEnumerable<ServiceInstaller> services = Installers.OfType<ServiceInstaller>();

                foreach (ServiceInstaller item in services)
                {
                    using (ServiceController serviceController = new ServiceController())
                    {
                        serviceController.ServiceName = item.ServiceName;
                        // The first exception from Start leaves the loop through the outer catch,
                        // so services later in the list are not started.
                        serviceController.Start();
                    }
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Para os serviços antes de desinstalar
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void MyWindowsServiceInstaller_BeforeUninstall(object sender, InstallEventArgs e)
        {
            try
            {
                IEnumerable<ServiceInstaller> services = Installers.OfType<ServiceInstaller>();
                ServiceController serviceController;

                foreach (ServiceInstaller item in services)
                {
                    // Services not currently registered are skipped rather than stopped.
                    serviceController = ServiceController.GetServices().FirstOrDefault(a => a.ServiceName == item.ServiceName);

                    if (serviceController != null)
                    {
                        serviceController.ServiceName = item.ServiceName;

                        if (serviceController.Status == ServiceControllerStatus.Running)
                        {
                            serviceController.Stop();
                        }

                        // Waits up to one minute for Stopped; a timeout throws, and the catch then
                        // ends the loop for the remaining services.
                        serviceController.WaitForStatus(ServiceControllerStatus.Stopped, new TimeSpan(0, 1, 0));
                    }
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Verifica se os serviços foram removidos
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void MyWindowsServiceInstaller_AfterUninstall(object sender, InstallEventArgs e)
        {
            IEnumerable<ServiceInstaller> services = Installers.OfType<ServiceInstaller>();

            foreach (ServiceInstaller item in services)
            {
                do
                {
                    // Polls every 10 ms with no time limit until the name drops out of the service
                    // list, one service at a time.
                    System.Threading.Thread.Sleep(10);
                }
                while (ServiceController.GetServices().Any(a => a.ServiceName == item.ServiceName));
            }
        }
        #endregion
    }
}
