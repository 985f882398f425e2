namespace org.codehaus.jackson
{
    /**
     * Interface that those objects that have version number
     * should implement to indicate versioning information.
     * Versioned components can be JSON extension components,
     * extension modules.
     * Applications and libraries using Jackson may also want
     * to implement this interface.
     *<p>
     * Version information is used for informational purposes when added
     * to modules, plugins and adapters. In addition,
     * {@link org.codehaus.jackson.map.ObjectMapper} will pass registered
     * handlers version information when asked to provide version
     * information; usually because it is being asked by
     * another handler.
     * {@link PackageVersion} is the main class from which
     * components of Jackson itself obtain their version information.
     *<p>
     * Note: JsonParser and JsonGenerator do NOT extends this interface directly
     * mostly because this would expose part of public Stream API that end application
     * would have to fully consider -- however, both subclass
     * {@link org.codehaus.jackson.util.JsonGeneratorDelegate} and
     * {@link org.codehaus.jackson.util.JsonParserDelegate} to provide
     * easier support for delegation.
     *<p>
     * Note: there is no version information for {@link TreeCodec} since it is
     * most likely written by end user, and is not usually
     * registered using modules or plugins.
     *<p> 
     * Note: implementations are encouraged to extend {@link org.codehaus.jackson.Version}
     * object to also implement {link java.lang.Comparable} (Version also implements
     * {@link java.io.Serializable}); this since databind may try to heuristically
     * determine upon deserialization -- order of version should not really matter
     * but generally speaking sorting by version should remain stable between calls,
     * and be "sane"; in terms of being roughly in version number order.
     *<p>
     * Implementations are also encouraged to extend
     * {@link java.lang.Object#toString} so that their toString() matches what is
     * included in Jackson 1.5 and above.
     * This is used for exposing version information when databinding (as of 1.6)
     * is being drilled into. This is done both for convenience of access, and
     * to help diagnose problems with caller exposing its configuration.
     *
     * @since 1.5
     */

    public interface Versioned {
         /**
             * Method called to detect version of the component that implements
             * this interface. Version information is used when showing information
             * about configuration (diagnostics) as well as occasionally exposed
             * to other components that want to use if for making decisions (for example
             * {@link org.codehaus.jackson.map.ObjectMapper} (and possibly other
             * code generators) use
             * version information to determine additional workarounds for
             * anomalies).
             */
        Version version();
    }
}
