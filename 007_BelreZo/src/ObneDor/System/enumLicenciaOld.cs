 

/*
 * Defines a two-member enumeration whose members are explicitly numbered zero and one.
 */
namespace BelreZo.ObneDor.System
{
    public enum enumLicenciaOld
    {
        Demo=0,
        Standard=1

    }
}
