/*
 * Chooses whether the installer's database step creates the database or drops it.
 */
namespace BDGestionComercial
{
	internal enum WorkMode
	{
		dbInstall = 0,
		dbUninstall = 1,
	}
}
