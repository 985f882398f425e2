using java.lang.reflect;

namespace com.google.gson
{
    /**
     * An interface for creating instances of a class that do not have a
     * default constructor. If you have any such class, you must implement this
     * interface, and you must register the implementation using
     * {@link GsonBuilder#registerTypeAdapter(java.lang.reflect.Type, Object)}.
     *
     * <h3>The Goal of an Instance Creator</h3>
     *
     * <p>A Java class that does not have a default constructor will not work with
     * ObjectStreams.  When Java serializes a class {@code A}, the resulting
     * serialization contains all the fields in the object's type hierarchy
     * (including those fields that are private and package-private). This includes
     * all the fields in object's super-class (say {@code S}), and recursively to
     * all its super-class until {@code Object}. For deserialization, Java does not
     * invoke a constructor on {@code A} or any of its superclasses. Instead it uses
     * a special private constructor specific to the platform to construct an
     * instance of the class and then fills it.</p>
     *
     * <p>Gson's default handling of objects is no different from Java
     * serialization in this regard. This is great as long as the class has a
     * {@code no-args} constructor. Let us say that {@code A} does not have a
     * no-args constructor. When Gson tries to deserialize JSON into an object of
     * type {@code A}, it does not know how to construct a valid instance of
     * {@code A}, and fails.</p>
     *
     * <p>In cases like this, you need to help Gson create instances of {@code A} by
     * registering an {@code InstanceCreator}. Once {@code A} has been registered,
     * Gson knows how to construct instances of this class.</p>
     *
     * <p>Another scenario where writing an implementation of
     * {@code InstanceCreator} is useful is when precise values must be provided for
     * each instance of a field. This is the case for example of a date field
     * which is initialized to the creation time of the instance.</p>
     *
     * <h3>Common use cases for an Instance Creator</h3>
     *
     * <ol>
     *   <li>Object has no {@code no-args} constructor.
     *   <li>Object has constructors, but you want to be safe by using a no-constructor.
     *   <li>Object has no accessible constructors.
     *   <li>Object has constructors that take in values of all fields or may not initialize all of
     *   the fields.
     *   <li>Object is a non-static innerclass or local class. There is currently no way to create
     *   instances of such classes using the default reflection based creator. We
     *   will provide support for creating instances of such classes in a future release. Till that
     *   time, please use custom creators.
     *   <li>Avoid reflection problems - expecting no-args constructor and getters or setters
     *   for all fields.
     * </ol>
     */

    public interface InstanceCreator {
      /// <summary>
      /// Gson fills the returned object's fields from the JSON afterwards. Values set here survive
      /// only for members absent from the input. The type argument carries the full generic type,
      /// so one creator can serve several parameterizations. Return a new instance on every call; a
      /// shared one would be overwritten by each later deserialization.
      /// </summary>
      object createInstance(Type type);
    }
}
