using System;
using System.IO;
using System.Reflection;
using System.Collections;
using System.Runtime.InteropServices;

namespace RuntimeResMan
{
    /// <summary>
    /// Enumerates all the sounds stored in the specified assembly.
    /// </summary>
    public class Sounds : IDisposable
    {

        ArrayList _sounds = new ArrayList();

        /// <summary>
        /// Every matching resource is read fully into memory here, at construction.
        /// </summary>
        internal Sounds(System.Reflection.Assembly target)
        {
            int i;
            string[] sounds = target.GetManifestResourceNames();
            for (i = 0; i < sounds.Length; i++)
            {
                // The extension test is case-insensitive, so ".WAV" resources are loaded too.
                if (Path.GetExtension(sounds[i]).ToLower() == ".wav")
                {
                    using (Stream stream = target.GetManifestResourceStream(sounds[i]))
                        _sounds.Add(new Sound(sounds[i], stream));
                }
            }
        }

        public Sound this[string name]
        {
            get
            {
                foreach (Sound s in _sounds)
                {
                    // Stored names are already lower-cased, so lower-casing the argument makes the
                    // lookup case-insensitive; a null name throws, and the first match wins when
                    // names repeat.
                    if (s.Name == name.ToLower())
                        return s;
                }
                return null;
            }
        }


        public void Dispose()
        {
            foreach (Sound w in _sounds)
            {
                w.Dispose();
            }
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Contains the sound data of a sound resource.
    /// </summary>
    public class Sound : IDisposable
    {
        private const uint SND_ASYNC = 0x0001;
        private const uint SND_MEMORY = 0x0004;
        [DllImport("Winmm.dll")]
        private static extern bool PlaySound(IntPtr data, IntPtr hMod, uint dwFlags);
        private string _name = string.Empty;
        private byte[] _data;
        // winmm reads the data while an asynchronous sound plays, so it stays pinned until Dispose.
        private GCHandle _pinned;
        internal Sound(string name, Stream stream)
        {
            int mSize = (int)stream.Length;
            string[] file = name.Split('.');
            // Manifest names look like "Namespace.Folder.Ding.wav", so the second-to-last dot
            // segment ("ding") is the short name; a name with no dot would make the index -1 and
            // throw.
            _name = file[file.Length - 2].ToLower();
            _data = new byte[mSize];
            // Read is called once and its return count is not checked, so the buffer holds
            // whatever that single call delivered.
            stream.Read(_data, 0, mSize);
        }

        /// <summary>
        /// Returns the name of the sound.
        /// </summary>
        public string Name
        {
            get { return _name; }
        }


        /// <summary>
        /// Will play the sound once.
        /// </summary>
        public void Play()
        {
            // SND_MEMORY makes winmm treat the array as the whole wave image, and SND_ASYNC
            // returns before playback ends.
            if (!_pinned.IsAllocated)
                _pinned = GCHandle.Alloc(_data, GCHandleType.Pinned);
            PlaySound(_pinned.AddrOfPinnedObject(), IntPtr.Zero, SND_MEMORY | SND_ASYNC);
        }


        public void Dispose()
        {
            if (_pinned.IsAllocated)
            {
                // Stops a sound still playing from the data before it is released.
                PlaySound(IntPtr.Zero, IntPtr.Zero, 0);
                _pinned.Free();
            }
            GC.SuppressFinalize(this);
        }
    }
}
