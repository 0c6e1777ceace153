// Stand-in for SpeechLib, the COM interop of Windows SAPI 5 text-to-speech; the speaking is handed to espeak-ng.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Text;

namespace SpeechLib
{
    public enum SpeechVoiceSpeakFlags { SVSFDefault = 0, SVSFPurgeBeforeSpeak = 2 }

    public interface ISpeechObjectToken
    {
        string GetDescription(int Locale = 0);
    }

    public interface ISpeechObjectTokens : IEnumerable
    {
        ISpeechObjectToken Item(int Index);
    }

    public interface SpVoice
    {
        ISpeechObjectTokens GetVoices(string RequiredAttributes = "", string OptionalAttributes = "");
        ISpeechObjectToken Voice { get; set; }
        int Rate { get; set; }
        int Speak(string Text, SpeechVoiceSpeakFlags Flags = SpeechVoiceSpeakFlags.SVSFDefault);
    }

    /// <summary>
    /// Speaks through espeak-ng, on the sound card, or into a new WAV file in the folder named by
    /// ZENMEFEN_SPEECH_WAV_DIR when that is set. The file is named by time, number and text.
    /// </summary>
    public class SpVoiceClass : SpVoice
    {
        private static int spoken;

        public ISpeechObjectToken Voice { get; set; }

        /// <summary>SAPI rate, -10 (slowest) to 10 (fastest); 0 is the normal pace.</summary>
        public int Rate { get; set; }

        /// <summary>Every voice espeak-ng has (its --voices list); the attributes filter nothing here.</summary>
        public ISpeechObjectTokens GetVoices(string RequiredAttributes = "", string OptionalAttributes = "")
        {
            string list = Run("--voices", null, true);
            return new Tokens(list.Split('\n').Skip(1).Select(l => l.Split((char[])null, StringSplitOptions.RemoveEmptyEntries))
                .Where(f => f.Length >= 4).Select(f => new Token(f[1], f[3].Replace('_', ' '))).ToList());
        }

        /// <summary>Speaks the text and returns when it is spoken; the stream number is 1.</summary>
        public int Speak(string Text, SpeechVoiceSpeakFlags Flags = SpeechVoiceSpeakFlags.SVSFDefault)
        {
            // Speaking waits until done, so nothing is ever left queued for a purge to drop.
            if (string.IsNullOrEmpty(Text)) return 1;
            // SAPI's normal pace is about espeak's 175 words a minute; each step of 10 triples or thirds it.
            int wpm = Math.Max(80, Math.Min(450, (int)(175 * Math.Pow(3, Rate / 10.0))));
            string args = "-s " + wpm + (Voice == null ? "" : " -v " + ((Token)Voice).Name);
            string dir = Environment.GetEnvironmentVariable("ZENMEFEN_SPEECH_WAV_DIR");
            if (!string.IsNullOrEmpty(dir))
            {
                Directory.CreateDirectory(dir);
                string name = new string(Text.Select(c => char.IsLetterOrDigit(c) || " ,.+-".IndexOf(c) >= 0 ? c : '_').Take(80).ToArray());
                string file = Path.Combine(dir, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") + "-" + ++spoken + " " + name + ".wav");
                args += " -w \"" + file + "\"";
            }
            Run(args, Text, false);
            return 1;
        }

        /// <summary>Runs espeak-ng with the text on its input. A missing sound card is not an error.</summary>
        private static string Run(string args, string input, bool output)
        {
            var start = new ProcessStartInfo("espeak-ng", (input == null ? args : args + " --stdin"))
            {
                UseShellExecute = false, RedirectStandardInput = true, RedirectStandardOutput = true,
                RedirectStandardError = true, StandardOutputEncoding = Encoding.UTF8
            };
            using (var p = Process.Start(start))
            {
                p.ErrorDataReceived += (s, e) => { };
                p.BeginErrorReadLine();
                var stdin = new StreamWriter(p.StandardInput.BaseStream, new UTF8Encoding(false));
                if (input != null) stdin.Write(input);
                stdin.Close();
                string text = p.StandardOutput.ReadToEnd();
                p.WaitForExit();
                return text;
            }
        }

        private class Token : ISpeechObjectToken
        {
            public readonly string Name, Description;
            public Token(string name, string description) { Name = name; Description = description; }
            public string GetDescription(int Locale = 0) { return Description; }
        }

        private class Tokens : ISpeechObjectTokens
        {
            private readonly List<Token> tokens;
            public Tokens(List<Token> tokens) { this.tokens = tokens; }
            public ISpeechObjectToken Item(int Index) { return tokens[Index]; }
            public IEnumerator GetEnumerator() { return tokens.GetEnumerator(); }
        }
    }
}
