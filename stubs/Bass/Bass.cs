// Stand-in for Bass.Net (Un4seen.Bass) and the BASS library with its sound device: neither is
// served by a registry, and a sound card is a device. It holds only the members that
// cBassPlayer.vb and modBass.vb call. It keeps each channel's state and reads each file's real
// length (through TagLibSharp), but sends no sound to any device.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;

namespace Un4seen.Bass
{
    /// <summary>
    /// Imitates the BASS audio calls with in-memory channel records: a stream's length comes from
    /// the file's tags, and playing only starts a stopwatch that runs to that length. Each call
    /// records its outcome in one last-error code.
    /// </summary>
    public enum BASSActive { BASS_ACTIVE_STOPPED = 0, BASS_ACTIVE_PLAYING = 1, BASS_ACTIVE_STALLED = 2, BASS_ACTIVE_PAUSED = 3 }

    [Flags]
    public enum BASSInit { BASS_DEVICE_DEFAULT = 0 }

    [Flags]
    public enum BASSFlag { BASS_DEFAULT = 0, BASS_SAMPLE_LOOP = 4, BASS_SAMPLE_FLOAT = 256 }

    public enum BASSMode { BASS_POS_BYTE = 0 }

    [Flags]
    public enum BASSInput { BASS_INPUT_NONE = 0, BASS_INPUT_OFF = 0x10000, BASS_INPUT_ON = 0x20000 }

    public enum BASSInputType
    {
        BASS_INPUT_TYPE_DIGITAL = 0x01000000, BASS_INPUT_TYPE_MIC = 0x03000000, BASS_INPUT_TYPE_SYNTH = 0x04000000,
        BASS_INPUT_TYPE_PHONE = 0x06000000, BASS_INPUT_TYPE_WAVE = 0x08000000, BASS_INPUT_TYPE_AUX = 0x09000000
    }

    public enum BASSError
    {
        BASS_ERROR_UNKNOWN = -1, BASS_OK = 0, BASS_ERROR_MEM = 1, BASS_ERROR_FILEOPEN = 2, BASS_ERROR_DRIVER = 3,
        BASS_ERROR_BUFLOST = 4, BASS_ERROR_HANDLE = 5, BASS_ERROR_FORMAT = 6, BASS_ERROR_POSITION = 7, BASS_ERROR_INIT = 8,
        BASS_ERROR_START = 9, BASS_ERROR_ALREADY = 14, BASS_ERROR_NOCHAN = 18, BASS_ERROR_ILLTYPE = 19,
        BASS_ERROR_ILLPARAM = 20, BASS_ERROR_NO3D = 21, BASS_ERROR_NOEAX = 22, BASS_ERROR_DEVICE = 23,
        BASS_ERROR_NOPLAY = 24, BASS_ERROR_FREQ = 25, BASS_ERROR_NOTFILE = 27, BASS_ERROR_NOHW = 29,
        BASS_ERROR_EMPTY = 31, BASS_ERROR_NONET = 32, BASS_ERROR_CREATE = 33, BASS_ERROR_NOFX = 34,
        BASS_ERROR_NOTAVAIL = 37, BASS_ERROR_DECODE = 38, BASS_ERROR_DX = 39, BASS_ERROR_TIMEOUT = 40,
        BASS_ERROR_FILEFORM = 41, BASS_ERROR_SPEAKER = 42, BASS_ERROR_VERSION = 43, BASS_ERROR_CODEC = 44,
        BASS_ERROR_ENDED = 45, BASS_ERROR_BUSY = 46
    }

    public class BASS_DEVICEINFO
    {
        public string name = "";
        public bool IsEnabled;
        public override string ToString() { return name; }
    }

    public static class BassNet
    {
        /// <summary>
        /// Does nothing here; the real Bass.Net call registers the licence so its splash screen
        /// stays hidden.
        /// </summary>
        public static void Registration(string eMail, string registrationKey) { }
    }

    public static class Bass
    {
        // 16-bit stereo at the output's rate: the bytes that one second of a channel holds.
        const double BytesPerSecond = 44100.0 * 2 * 2;

        class Channel
        {
            public double Seconds;
            public BASSFlag Flags;
            public Stopwatch Clock = new Stopwatch();
        }

        static readonly Dictionary<int, Channel> Channels = new Dictionary<int, Channel>();
        static int NextHandle = 1;
        static BASSError LastError = BASSError.BASS_OK;
        static bool Initialized;
        static bool RecordInitialized;
        static int InputFlags = (int)BASSInputType.BASS_INPUT_TYPE_MIC | (int)BASSInput.BASS_INPUT_ON;
        static float InputVolume = 1;

        static bool Ok() { LastError = BASSError.BASS_OK; return true; }
        static bool Fail(BASSError e) { LastError = e; return false; }

        public static BASSError BASS_ErrorGetCode() { return LastError; }

        /// <summary>
        /// Always fails with BASS_ERROR_FILEOPEN and returns 0, whereas the real call loads the
        /// plugin and returns its handle.
        /// </summary>
        public static int BASS_PluginLoad(string file)
        {
            Fail(BASSError.BASS_ERROR_FILEOPEN);
            return 0;
        }

        // Device 0 is "no sound", device 1 the default output; -1 picks the default.
        public static bool BASS_GetDeviceInfo(int device, BASS_DEVICEINFO info)
        {
            if (device < 0 || device > 1) return Fail(BASSError.BASS_ERROR_DEVICE);
            info.name = device == 0 ? "No sound" : "Default";
            info.IsEnabled = true;
            return Ok();
        }

        /// <summary>
        /// freq and win are ignored and no device opens, unlike the real call.
        /// </summary>
        public static bool BASS_Init(int device, int freq, BASSInit flags, IntPtr win)
        {
            if (device < -1 || device > 1) return Fail(BASSError.BASS_ERROR_DEVICE);
            if (Initialized) return Fail(BASSError.BASS_ERROR_ALREADY);
            Initialized = true;
            return Ok();
        }

        public static bool BASS_Free()
        {
            if (!Initialized) return Fail(BASSError.BASS_ERROR_INIT);
            Initialized = false;
            Channels.Clear();
            return Ok();
        }

        /// <summary>
        /// Checks the range but keeps nothing, whereas the real call sets the output volume.
        /// </summary>
        public static bool BASS_SetVolume(float volume)
        {
            if (!Initialized) return Fail(BASSError.BASS_ERROR_INIT);
            if (volume < 0 || volume > 1) return Fail(BASSError.BASS_ERROR_ILLPARAM);
            return Ok();
        }

        /// <summary>
        /// offset and length are ignored, and the length comes from tags rather than from decoding
        /// the file as the real library does.
        /// </summary>
        public static int BASS_StreamCreateFile(string file, long offset, long length, BASSFlag flags)
        {
            if (!Initialized) { Fail(BASSError.BASS_ERROR_INIT); return 0; }
            double seconds;
            try
            {
                using (File.OpenRead(file)) { }
            }
            catch (Exception)
            {
                Fail(BASSError.BASS_ERROR_FILEOPEN);
                return 0;
            }
            try
            {
                using (var tf = TagLib.File.Create(file))
                    seconds = tf.Properties.Duration.TotalSeconds;
            }
            catch (Exception)
            {
                Fail(BASSError.BASS_ERROR_FILEFORM);
                return 0;
            }
            int handle = NextHandle++;
            Channels[handle] = new Channel { Seconds = seconds, Flags = flags };
            Ok();
            return handle;
        }

        public static bool BASS_StreamFree(int handle)
        {
            if (!Channels.Remove(handle)) return Fail(BASSError.BASS_ERROR_HANDLE);
            return Ok();
        }

        public static bool BASS_ChannelPlay(int handle, bool restart)
        {
            Channel c;
            if (!Channels.TryGetValue(handle, out c)) return Fail(BASSError.BASS_ERROR_HANDLE);
            if (restart || ChannelIsActive(c) == BASSActive.BASS_ACTIVE_STOPPED) c.Clock.Reset();
            c.Clock.Start();
            return Ok();
        }

        public static bool BASS_ChannelStop(int handle)
        {
            Channel c;
            if (!Channels.TryGetValue(handle, out c)) return Fail(BASSError.BASS_ERROR_HANDLE);
            c.Clock.Reset();
            return Ok();
        }

        static BASSActive ChannelIsActive(Channel c)
        {
            if (!c.Clock.IsRunning) return BASSActive.BASS_ACTIVE_STOPPED;
            if ((c.Flags & BASSFlag.BASS_SAMPLE_LOOP) == 0 && c.Clock.Elapsed.TotalSeconds >= c.Seconds)
            {
                c.Clock.Reset();
                return BASSActive.BASS_ACTIVE_STOPPED;
            }
            return BASSActive.BASS_ACTIVE_PLAYING;
        }

        public static BASSActive BASS_ChannelIsActive(int handle)
        {
            Channel c;
            if (!Channels.TryGetValue(handle, out c)) { Fail(BASSError.BASS_ERROR_HANDLE); return BASSActive.BASS_ACTIVE_STOPPED; }
            Ok();
            return ChannelIsActive(c);
        }

        public static BASSFlag BASS_ChannelFlags(int handle, BASSFlag flags, BASSFlag mask)
        {
            Channel c;
            if (!Channels.TryGetValue(handle, out c)) { Fail(BASSError.BASS_ERROR_HANDLE); return (BASSFlag)(-1); }
            c.Flags = (c.Flags & ~mask) | (flags & mask);
            Ok();
            return c.Flags;
        }

        /// <summary>
        /// mode is ignored, and bytes assume 16-bit stereo at 44100 Hz even for float channels; the
        /// real call uses the stream's own format.
        /// </summary>
        public static long BASS_ChannelGetLength(int handle, BASSMode mode)
        {
            Channel c;
            if (!Channels.TryGetValue(handle, out c)) { Fail(BASSError.BASS_ERROR_HANDLE); return -1; }
            Ok();
            return (long)Math.Round(c.Seconds * BytesPerSecond);
        }

        public static double BASS_ChannelBytes2Seconds(int handle, long pos)
        {
            if (!Channels.ContainsKey(handle)) { Fail(BASSError.BASS_ERROR_HANDLE); return -1; }
            Ok();
            return pos / BytesPerSecond;
        }

        // One recording device, number 0, with one input (a microphone).
        public static int BASS_RecordGetDeviceCount() { return 1; }

        public static bool BASS_RecordGetDeviceInfo(int device, BASS_DEVICEINFO info)
        {
            if (device != 0) return Fail(BASSError.BASS_ERROR_DEVICE);
            info.name = "Microphone";
            info.IsEnabled = true;
            return Ok();
        }

        public static bool BASS_RecordInit(int device)
        {
            if (device < -1 || device > 0) return Fail(BASSError.BASS_ERROR_DEVICE);
            if (RecordInitialized) return Fail(BASSError.BASS_ERROR_ALREADY);
            RecordInitialized = true;
            return Ok();
        }

        public static bool BASS_RecordSetDevice(int device)
        {
            if (device != 0) return Fail(BASSError.BASS_ERROR_DEVICE);
            if (!RecordInitialized) return Fail(BASSError.BASS_ERROR_INIT);
            return Ok();
        }

        public static int BASS_RecordGetInput(int input, ref float volume)
        {
            if (!RecordInitialized) { Fail(BASSError.BASS_ERROR_INIT); return -1; }
            if (input < -1 || input > 0) { Fail(BASSError.BASS_ERROR_ILLPARAM); return -1; }
            volume = InputVolume;
            Ok();
            return InputFlags;
        }

        public static bool BASS_RecordSetInput(int input, BASSInput flags, float volume)
        {
            if (!RecordInitialized) return Fail(BASSError.BASS_ERROR_INIT);
            if (input < -1 || input > 0) return Fail(BASSError.BASS_ERROR_ILLPARAM);
            if (flags != BASSInput.BASS_INPUT_NONE)
                InputFlags = (InputFlags & ~0x30000) | (int)flags;
            if (volume >= 0) InputVolume = Math.Min(volume, 1f);
            return Ok();
        }
    }
}
