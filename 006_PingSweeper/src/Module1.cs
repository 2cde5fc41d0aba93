using System;
using System.Net;

namespace PingSweeper
{
    /// <summary>
    /// IPv4 addresses as numbers, so a range can be walked (MainForm.Ping_Range): the same
    /// conversions that 017's and 008's forms hold as members.
    /// </summary>
    public static class Module1
    {
        public static long IPToLong(string ipAddress)
        {
            byte[] b = IPAddress.Parse(ipAddress).GetAddressBytes();
            return ((long)b[0] << 24) | ((long)b[1] << 16) | ((long)b[2] << 8) | b[3];
        }

        public static string LongToIP(long ipAddress)
        {
            return string.Format("{0}.{1}.{2}.{3}", (ipAddress >> 24) & 255, (ipAddress >> 16) & 255, (ipAddress >> 8) & 255, ipAddress & 255);
        }
    }
}
