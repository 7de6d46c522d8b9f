/*
 * Declares an empty interface with no members and no COM attributes.
 */
namespace belleLia
{
    public interface clsGoogleEarth
    {
    }
}
