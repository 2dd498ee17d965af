using System;
using System.ComponentModel;
using System.Configuration.Install;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace BDGestionComercial
{
	[RunInstaller(true)]
	public class Installer : System.Configuration.Install.Installer
	{
        private IContainer components;
        private const string NomInstancia = "\\QUAVORIA";
        private const string RutaDatosSql = "SQLDataRoot";
        private const string NomBD = "GestionComercial";
        private static System.Collections.Generic.List<WeakReference> __ENCList = new System.Collections.Generic.List<WeakReference>();

		[DebuggerNonUserCode]
		private static void __ENCAddToList(object value)
		{
			lock (__ENCList)
			{
				if (__ENCList.Count == __ENCList.Capacity)
				{
					int i = 0;
					int num = __ENCList.Count - 1;
					for (int j = 0; j <= num; j++)
					{
						var objectValue = RuntimeHelpers.GetObjectValue(__ENCList[j]);
						WeakReference weakReference = (WeakReference)objectValue;
						if (weakReference.IsAlive)
						{
							if (j != i)
							{
								__ENCList[i] = __ENCList[j];
							}
							i++;
						}
					}
					__ENCList.RemoveRange(i, __ENCList.Count - i);
					__ENCList.Capacity = __ENCList.Count;
				}
				__ENCList.Add(new WeakReference(RuntimeHelpers.GetObjectValue(value), false));
			}
		}

		public Installer()
		{
			BeforeUninstall += Installer_BeforeUninstall;
			AfterInstall += Installer_AfterInstall;
			__ENCAddToList(this);
			InitializeComponent();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		[DebuggerStepThrough]
		private void InitializeComponent()
		{
		}

		private void Installer_AfterInstall(object sender, System.Configuration.Install.InstallEventArgs e)
		{
			DoDBwork(WorkMode.dbInstall);
		}

		private void Installer_BeforeUninstall(object sender, System.Configuration.Install.InstallEventArgs e)
		{
			DoDBwork(WorkMode.dbUninstall);
		}

		private void DoDBwork(WorkMode Mode)
		{
			switch (Mode)
			{
				case WorkMode.dbInstall:
					AddDBTable(NomBD);
					break;
				case WorkMode.dbUninstall:
				{
					var connectString = "workstation id=(local)" + NomInstancia + ";packet size=4096;data source=(local)" + NomInstancia + ";user id=sa;pwd=PASSWORD_PLACEHOLDER;";
					var sqlConnection1 = new SqlConnection(connectString);
					ExecuteSql("master", "Drop DATABASE " + NomBD, sqlConnection1);
					break;
				}
			}
		}

		protected void AddDBTable(string strDBName)
		{
			try
			{
				var connectString = "workstation id=(local)" + NomInstancia + ";packet size=4096;data source=(local)" + NomInstancia + ";user id=sa;pwd=PASSWORD_PLACEHOLDER;";
				var sqlConnection1 = new SqlConnection(connectString);
				ExecuteSql("master", "CREATE DATABASE [" + (strDBName ?? "").Replace("]", "]]") + "]", sqlConnection1);
			}
            catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				var error = ex;
                Interaction.MsgBox("Error creando la base de datos " + strDBName + ": " + error.Message, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
				throw error;
			}
		}

		private void ExecuteSql(string DatabaseName, string Sql, SqlConnection sqlConnection1)
		{
			var sqlCommand1 = new SqlCommand(Sql, sqlConnection1);
			sqlCommand1.Connection.Open();
			sqlCommand1.Connection.ChangeDatabase(DatabaseName);
			try
			{
				sqlCommand1.ExecuteNonQuery();
			}
			finally
			{
				sqlCommand1.Connection.Close();
			}
		}
	}
}
