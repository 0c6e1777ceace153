// Stand-in for SendFileTo.MAPI, the Simple MAPI mail popup: the message is written as an unsent .eml file into an outbox folder.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace SendFileTo
{
    /// <summary>
    /// The outbox is the folder named by ZENMEFEN_OUTBOX, or else Outbox under the local application
    /// data folder (~/.local/share/Outbox). The user's mail program picks up the message there and
    /// asks for the recipients, as the popup would.
    /// </summary>
    public class MAPI
    {
        private readonly List<string> attachments = new List<string>();

        public void AddAttachment(string strAttachmentFileName)
        {
            attachments.Add(strAttachmentFileName);
        }

        /// <summary>Writes the message with its attachments (read now, base64) after the text and returns 0, the MAPI success code.</summary>
        public int SendMailPopup(string strSubject, string strBody)
        {
            string outbox = Environment.GetEnvironmentVariable("ZENMEFEN_OUTBOX");
            if (string.IsNullOrEmpty(outbox))
                outbox = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Outbox");
            Directory.CreateDirectory(outbox);
            string boundary = "=_" + Guid.NewGuid().ToString("N");
            var mail = new StringBuilder();
            mail.Append("X-Unsent: 1\r\nDate: " + DateTime.UtcNow.ToString("r") + "\r\nSubject: " + Header(strSubject) + "\r\n");
            mail.Append("MIME-Version: 1.0\r\nContent-Type: multipart/mixed; boundary=\"" + boundary + "\"\r\n\r\n");
            mail.Append("--" + boundary + "\r\nContent-Type: text/plain; charset=utf-8\r\nContent-Transfer-Encoding: 8bit\r\n\r\n" + strBody + "\r\n");
            foreach (string file in attachments)
            {
                // The program names files Windows-style, so a backslash also ends a folder.
                string name = Header(file.Substring(file.LastIndexOfAny(new[] { '/', '\\' }) + 1));
                mail.Append("--" + boundary + "\r\nContent-Type: application/octet-stream; name=\"" + name + "\"\r\n");
                mail.Append("Content-Disposition: attachment; filename=\"" + name + "\"\r\nContent-Transfer-Encoding: base64\r\n\r\n");
                mail.Append(Base64(File.ReadAllBytes(file)));
            }
            mail.Append("--" + boundary + "--\r\n");
            File.WriteAllText(Path.Combine(outbox, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") + "-" + boundary.Substring(2, 8) + ".eml"), mail.ToString());
            return 0;
        }

        /// <summary>Plain text stays as it is; other text is an RFC 2047 encoded word.</summary>
        private static string Header(string text)
        {
            foreach (char c in text)
                if (c < ' ' || c > '~' || c == '"') return "=?utf-8?B?" + Convert.ToBase64String(Encoding.UTF8.GetBytes(text)) + "?=";
            return text;
        }

        private static string Base64(byte[] data)
        {
            string text = Convert.ToBase64String(data, Base64FormattingOptions.InsertLineBreaks);
            return text + (text.Length > 0 ? "\r\n" : "");
        }
    }
}
