using System.Reflection;

namespace RuntimeResMan
{
	/// <summary>
	/// The way in to the bitmaps, icons and sounds embedded in an assembly, each found by its short
	/// name. A collection is read from the assembly the first time it is asked for, so asking for
	/// sounds does not decode every image.
	/// </summary>
	public class ResourceManager
	{
		private readonly Assembly _target;
		private Bitmaps _bitmaps;
		private Icons _icons;
		private Sounds _sounds;

		public ResourceManager(Assembly target)
		{
			_target = target;
		}

		public Bitmaps Bitmaps
		{
			get { return _bitmaps ?? (_bitmaps = new Bitmaps(_target)); }
		}

		public Icons Icons
		{
			get { return _icons ?? (_icons = new Icons(_target)); }
		}

		public Sounds Sounds
		{
			get { return _sounds ?? (_sounds = new Sounds(_target)); }
		}
	}
}
