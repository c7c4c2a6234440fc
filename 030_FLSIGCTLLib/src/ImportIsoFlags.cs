/*
 * Names ISO formats numbered consecutively from 1: binary, XML and two encrypted forms.
 */
namespace FLSIGCTLLib
{
    public enum ImportIsoFlags
    {
        ImportIsoFlag_iso19784_7_binary = 1,
        ImportIsoFlag_iso19785_3_xml,
        ImportIsoFlag_iso19784_7_encrypted_binary,
        ImportIsoFlag_iso19784_7_encrypted_text
    }
}
