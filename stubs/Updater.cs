// Stand-in for the update checker: reads a small XML manifest (<manifest><version>2.0.0</version></manifest>)
// and, when it names a newer version, tells the user. It downloads and installs nothing.
using System;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Net;
using System.Reflection;
using System.Windows.Forms;
using System.Xml;

namespace Updater
{
    public class UpdaterStart
    {
        public string ExecPath { get; set; }
        public string RemoteManifest { get; set; }
        public Assembly CurrAS { get; set; }
        public string ProgramName { get; set; }
        public Form frmParent { get; set; }
        public Process Processo { get; set; }
        public CultureInfo CultInfo { get; set; }

        // Any failure (no manifest, bad XML, no form) is swallowed: the check says nothing then.
        public void fncCheckForUpdate()
        {
            try
            {
                var uri = File.Exists(RemoteManifest) ? new Uri(Path.GetFullPath(RemoteManifest)) : new Uri(RemoteManifest);
                var doc = new XmlDocument();
                using (var wc = new WebClient())
                using (var s = new MemoryStream(wc.DownloadData(uri)))
                    doc.Load(s);
                var text = doc.SelectSingleNode("/manifest/version").InnerText.Trim();
                if (Full(new Version(text)) <= Full(CurrAS.GetName().Version)) return;
                string msg = CultInfo != null && CultInfo.Name.StartsWith("pt")
                    ? $"Há uma nova versão do {ProgramName}: {text}."
                    : $"A new version of {ProgramName} is available: {text}.";
                frmParent.BeginInvoke(new Action(() =>
                {
                    try { MessageBox.Show(frmParent, msg, ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information); }
                    catch { }
                }));
            }
            catch { }
        }

        static Version Full(Version v) =>
            new Version(v.Major, v.Minor, Math.Max(v.Build, 0), Math.Max(v.Revision, 0));
    }
}
