using java.lang.reflect;

namespace com.google.gson
{
    /**
     * A simple construction strategy that is used to create instances of a class
     * without invoking its constructor.  There are usually two cases for
     * using an object factory.
     *
     * <ol>
     *   <li>A class may not have a default constructor. So, GSON or users of the
     *     library can use this factory to create an instance.
     *   <li>Independent of whether a class has a default constructor or not, a
     *     library may decide to completely circumvent any constructors defined
     *     for the class because they maybe too restrictive, validate constructor
     *     arguments, etc.
     * </ol>
     * Our current implementation of this factory strategy is based on
     * {@code sun.misc.Unsafe} that bypasses the constructor. This seems to work
     * fine in Sun Hotspot JVM versions 1.3, 1.4 and above.
     */

    public interface ObjectConstructor {
      /**
       * Creates an instance of the desired class providing no information
       * related to the instance that will be created.  This is mostly used when
       * the construction is going to happen based on a Type instance.
       *
       * @return an instance of T.
       */
      object construct(Type typeOfT);

      /**
       * Creates an instance of an array of the desired type with the given length.
       *
       * @param componentType the component type of the created array
       * @param length the length of the created array
       * @return an array instance of the desired dimensions
       */
      object constructArray(Type typeOfT, int length);
    }
}
