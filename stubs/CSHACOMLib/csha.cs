// Stand-in for the COM SHA-1 file hasher (CSHACOMLib) used by the R-Sm form: the hash is computed for real.
using System;
using System.IO;
using System.Security.Cryptography;
using System.Text;

namespace CSHACOMLib
{
    public interface csha
    {
        void Reset();
        void HashFile(string szFileName);
        void Final();
        void ReportHash(ref string szReport, int uReportType);
    }

    public class cshaClass : csha
    {
        private SHA1 sha = SHA1.Create();
        private byte[] digest;

        public virtual void Reset()
        {
            sha.Initialize();
            digest = null;
        }

        public virtual void HashFile(string szFileName)
        {
            byte[] data = File.ReadAllBytes(szFileName);
            sha.TransformBlock(data, 0, data.Length, null, 0);
        }

        public virtual void Final()
        {
            sha.TransformFinalBlock(new byte[0], 0, 0);
            digest = sha.Hash;
        }

        // Report type 0: the digest as upper-case hex bytes separated by spaces; any other type: the bytes as
        // decimal numbers separated by spaces.
        public virtual void ReportHash(ref string szReport, int uReportType)
        {
            StringBuilder sb = new StringBuilder();
            foreach (byte b in digest)
            {
                if (sb.Length > 0) sb.Append(' ');
                sb.Append(uReportType == 0 ? b.ToString("X2") : b.ToString());
            }
            szReport = sb.ToString();
        }
    }
}
