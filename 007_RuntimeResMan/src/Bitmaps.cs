using System;
using System.IO;
using System.Reflection;
using System.Drawing;
using System.Collections;


namespace RuntimeResMan
{
	/// <summary>
	/// Enumerates all the bitmap resources stored in an assembly. Bitmap resources have the extensions BMP, JPG, JPEG or GIF
	/// (case insensitive). 
	/// </summary>
	public class Bitmaps : IDisposable
	{
		ArrayList _bitmaps = new ArrayList();
		
		
		internal Bitmaps(System.Reflection.Assembly target)
		{
			int i;
			string[] bmps = target.GetManifestResourceNames();
			string ext;
			for(i=0;i<bmps.Length;i++)
			{
				ext = Path.GetExtension(bmps[i]).ToLower();
				if(ext == ".bmp" || ext == ".gif" 
					|| ext == ".jpg" || ext == ".jpeg")
				{
					// The cast assumes each decoded image is a Bitmap, and a stream that fails to
					// decode aborts the whole constructor.
					_bitmaps.Add(new BitmapEx(bmps[i],
						(Bitmap) Image.FromStream(target.GetManifestResourceStream(bmps[i]))));
				}
			}
		}

		/// <summary>
		/// Returns the specified bitmap. If the bitmap does not exist it will return a null
		/// value.
		/// </summary>
		public Bitmap this[string name]
		{
			get
			{
				foreach(BitmapEx b in _bitmaps)
				{
					// Lower-casing the argument matches the lower-cased stored names; if names
					// repeat, the first one loaded is returned.
					if(b.Name == name.ToLower())
						return b.Bitmap;
				}
				return null;
			}
		}
		

		public void Dispose()
		{
			foreach(BitmapEx b in _bitmaps)
			{
				b.Dispose();
			}
			GC.SuppressFinalize(this);	
		}

		/// <summary>
		/// Represents a bitmap resource.
		/// </summary>
		class BitmapEx : IDisposable
		{
			private string _name = string.Empty;
			private Bitmap _bitmap;

			/// <summary>
			/// Create a prototype of the bitmap resource.
			/// </summary>
			/// <param name="name">Name of the bitmap resource.</param>
			/// <param name="bitmap">A Bitmap object of the bitmap resource.</param>
			public BitmapEx(string name, Bitmap bitmap)
			{
				string[] file = name.Split('.');
				// "App.Images.Logo.JPG" yields "logo"; a resource name without a dot cannot be
				// split this way and throws.
				_name = file[file.Length-2].ToLower();
				_bitmap = bitmap;
				
			}

			/// <summary>
			/// This method will return the name of the bitmap resource.
			/// </summary>
			public string Name
			{
				get { return _name; }
			}

			/// <summary>
			/// Returns the Bitmap object of the bitmap resource.
			/// </summary>
			public Bitmap Bitmap
			{
				get { return _bitmap; }
			}
			
			
			public void Dispose()
			{
				_bitmap.Dispose();
				// Clearing the field makes the indexer return null afterwards instead of a
				// disposed bitmap.
				_bitmap = null;
			}
		}

		
	}
}
