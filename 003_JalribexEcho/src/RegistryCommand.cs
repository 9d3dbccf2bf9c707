namespace JalribexEcho
{
	using Microsoft.Win32;

	internal static class RegistryCommand
	{
		/// <summary>
		/// The FreeNameSeshu value under this program's key of the current user; null when the key
		/// or the value is missing.
		/// </summary>
		public static object RegKeyRead()
		{
			using (RegistryKey key = Registry.CurrentUser.OpenSubKey("Software\\JalribexEcho"))
			{
				return key == null ? null : key.GetValue("FreeNameSeshu");
			}
		}
	}
}
