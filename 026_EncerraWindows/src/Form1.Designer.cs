using System;
using System.Drawing;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Encerra_Windows
{
	public class Form1 : System.Windows.Forms.Form
	{
	
		#region Exit Windows Code
		[DllImport("user32", SetLastError = true)]
		static extern int ExitWindowsEx(int dwOptions, int dwReserved);
		[DllImport("kernel32", SetLastError = true)]
		static extern int GetCurrentProcess();
		[DllImport("advapi32", SetLastError = true)]
		static extern int OpenProcessToken(int ProcessHandle, int DesiredAccess, ref int TokenHandle);
		[DllImport("advapi32", EntryPoint = "LookupPrivilegeValueA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		static extern int LookupPrivilegeValue(
			[MarshalAs(UnmanagedType.VBByRefStr)] ref string lpSystemName,
			[MarshalAs(UnmanagedType.VBByRefStr)] ref string lpName,
			ref LUID lpLuid);

		[DllImport("advapi32", SetLastError = true)]
		static extern int AdjustTokenPrivileges(
			int TokenHandle, int DisableAllPrivileges,
			ref TOKEN_PRIVILEGES NewState, int BufferLength,
			ref TOKEN_PRIVILEGES PreviousState, ref int ReturnLength);


		const int EWX_SHUTDOWN = 1;
		const int EWX_FORCE = 4;
		const short EWX_REBOOT = 2;
		struct LUID
		{
			public int UsedPart;
			public int IgnoredForNowHigh32BitPart;
		}
		struct TOKEN_PRIVILEGES
		{
			public int PrivilegeCount;
			public LUID TheLuid;
			public int Attributes;
		}
		#endregion
		#region Constructor

		public Form1()
		{

			Load += new EventHandler(Form1_Load);
		}
		#region Adjust Process's privleges
		//This Function will adjust the process privledges
		//The default is that they can not shutdown windows
		private void AdjustToken()
		{
			const int TOKEN_ADJUST_PRIVILEGES = 32;
			const int TOKEN_QUERY = 8;
			int thisProcessHandle = GetCurrentProcess();
			//Open this process's access token
			int retval = 0;
			OpenProcessToken(thisProcessHandle, TOKEN_ADJUST_PRIVILEGES | TOKEN_QUERY, ref retval);
			TOKEN_PRIVILEGES TP;
			TP = new TOKEN_PRIVILEGES();
			LUID TheLuid;
			TheLuid = new LUID();
			string LookupName;
			string LookupVBstr;
			TOKEN_PRIVILEGES PreviousState;
			PreviousState = new TOKEN_PRIVILEGES();
			LookupName = "SeShutdownPrivilege";
			LookupVBstr = "";
			//WinAPI will retrieve local unique LUID
			LookupPrivilegeValue(ref LookupVBstr, ref LookupName, ref TheLuid);
			TP.PrivilegeCount = 1;
			TP.TheLuid = TheLuid;
			TP.Attributes = 0x00000002;
			//remove and add privileges
			int ReturnLen = 0;
			AdjustTokenPrivileges(retval, 0, ref TP, Strings.Len(PreviousState), ref PreviousState, ref ReturnLen);
		}
		#endregion

		#endregion
		#region Default instance
		[STAThread]
		static public void Main()
		{
			Application.Run(new Form1());
		}
		#endregion
		private void Form1_Load(System.Object sender, System.EventArgs e)
		{
		if (Interaction.MsgBox("Deseja reiniciar o windows agora? (aconselhável)", MsgBoxStyle.YesNo, "Fim da instalação") == MsgBoxResult.Yes) {
			//adjust the Tokens, So we can reboot the PC :)
			AdjustToken();
			ExitWindowsEx(EWX_REBOOT, -1); // notice reboot flag is set here
			ProjectData.EndApp();
		}
			else {
				ProjectData.EndApp();
			}
		}
		private void InitializeComponent() {
			this.Icon = ((System.Drawing.Icon)(new System.Resources.ResourceManager(typeof(Form1))).GetObject("$this.Icon"));
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(292, 266);
			this.Name = "Form1";
			this.ShowInTaskbar = false;
		}
	}
}
