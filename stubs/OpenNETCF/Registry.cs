// Stand-in for OpenNETCF.Win32.Registry (the Windows CE registry wrapper), which no package
// registry serves. Only the members Form1 calls; each hands on to Mono's Microsoft.Win32 registry.
using System;

namespace OpenNETCF.Win32
{
	public class Registry
	{
		public static readonly RegistryKey ClassesRoot = new RegistryKey(Microsoft.Win32.Registry.ClassesRoot);
	}

	public class RegistryKey
	{
		private readonly Microsoft.Win32.RegistryKey key;

		internal RegistryKey(Microsoft.Win32.RegistryKey key)
		{
			this.key = key;
		}

		/// <summary>Null when the subkey does not exist.</summary>
		public RegistryKey OpenSubKey(string name)
		{
			Microsoft.Win32.RegistryKey sub = key.OpenSubKey(name);
			return sub == null ? null : new RegistryKey(sub);
		}

		public RegistryKey CreateSubKey(string name)
		{
			return new RegistryKey(key.CreateSubKey(name));
		}

		public void SetValue(string name, object value)
		{
			key.SetValue(name, value);
		}

		public string[] GetValueNames()
		{
			return key.GetValueNames();
		}

		public object GetValue(string name)
		{
			return key.GetValue(name);
		}

		public void Close()
		{
			key.Close();
		}
	}
}
