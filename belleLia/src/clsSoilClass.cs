/*
 * Declares an empty interface with no members, GUID or COM attributes.
 */
namespace belleLia
{
    public interface clsSoilClass
    {
    }
}
