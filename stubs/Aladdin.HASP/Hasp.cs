// Stand-in for the software protection key's library. No key is present on this machine, so
// every Login and Encrypt is refused and the key is never logged in. Only the members the HMI
// calls exist.
using System;

namespace Aladdin.HASP
{
    public enum HaspStatus
    {
        StatusOk = 0,
        HaspNotFound = 7,
    }

    public enum FeatureOptions
    {
        Default = 0,
        NotRemote = 1,
    }

    public class HaspFeature
    {
        public int ProgNum { get; private set; }
        public FeatureOptions Options { get; private set; }

        public static HaspFeature FromProgNum(int progNum)
        {
            return new HaspFeature { ProgNum = progNum };
        }

        public void SetOptions(FeatureOptions add, FeatureOptions remove)
        {
            Options = (Options | add) & ~remove;
        }
    }

    public class Hasp : IDisposable
    {
        public Hasp(HaspFeature feature)
        {
            Feature = feature;
        }

        public HaspFeature Feature { get; private set; }

        public bool IsLoggedIn { get { return false; } }

        public HaspStatus Login(byte[] vendorCode)
        {
            return HaspStatus.HaspNotFound;
        }

        public HaspStatus Encrypt(byte[] data)
        {
            return HaspStatus.HaspNotFound;
        }

        public HaspStatus Logout()
        {
            return HaspStatus.HaspNotFound;
        }

        public void Dispose()
        {
        }
    }
}
