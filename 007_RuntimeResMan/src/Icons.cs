using System;
using System.IO;
using System.Reflection;
using System.Collections;
using System.Drawing;

namespace RuntimeResMan
{
	/// <summary>
	/// Enumerates all Icons stored in an assembly. Icons have the .ICO file extension.
	/// </summary>
	public class Icons : IDisposable
	{
		ArrayList _icons = new ArrayList();
		
		
		internal Icons(System.Reflection.Assembly target)
		{
			int i;
			string[] icos = target.GetManifestResourceNames();
			for(i=0;i<icos.Length;i++)
			{
				if(Path.GetExtension(icos[i]).ToLower() == ".ico")
				{
					// Each icon is constructed from its resource stream while the collection is
					// being built.
					_icons.Add(new IconEx(icos[i], 
						new Icon(target.GetManifestResourceStream(icos[i]))));
				}
			}
		}

		/// <summary>
		/// Returns the Icon with the specified name. If no such Icon exists
		/// this method will return a null value.
		/// </summary>
		public Icon this[string name]
		{
			get
			{
				foreach(IconEx i in _icons)
				{
					// Comparison is against lower-cased names, so the lookup ignores case; a null
					// name throws.
					if(i.Name == name.ToLower())
						return i.Icon;
				}
				return null;
			}
		}


		public void Dispose()
		{
			foreach(IconEx i in _icons)
			{
				i.Dispose();
			}
			GC.SuppressFinalize(this);
		}

		class IconEx : IDisposable
		{
			private string _name = string.Empty;
			private Icon _icon;
			public IconEx(string name, Icon icon)
			{
				string[] file = name.Split('.');
				// "App.Icons.Main.ico" gives "main"; files sharing a short name across folders
				// collide.
				_name = file[file.Length-2].ToLower();
				_icon = icon;
				
			}

			public string Name
			{
				get { return _name; }
			}
			
			public Icon Icon
			{
				get { return _icon; }
			}
			
			
			public void Dispose()
			{
				_icon.Dispose();
			}
		}

		
	}
}
