/*
 * Key kinds for KeyClass.Set, numbered 0 (KeyNone) through 8 (KeyCAPICOM).
 */
namespace FLSIGCTLLib
{
    public enum KeyType
    {
        KeyNone,
        KeyMD5,
        KeyMD5MAC,
        KeySHA1,
        KeySHA224,
        KeySHA256,
        KeySHA384,
        KeySHA512,
        KeyCAPICOM
    }
}
