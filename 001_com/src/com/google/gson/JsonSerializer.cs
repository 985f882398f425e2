using java.lang.reflect;

namespace com.google.gson
{
    /**
     * Interface representing a custom serializer for Json. You should also write a corresponding
     * {@link JsonDeserializer} for deserialization.
     *
     * <p>Let us look at example where defining a serializer will be useful. The {@code java.awt.Point}
     * class has a {@code getLocation} method defined as follows.</p>
     * <pre class="code">
     * public class Point {
     *   private int x;
     *   private int y;
     *   \@SerializedName("location")
     *   public Point getLocation() {
     *     return new Point(x, y);
     *   }
     * }
     *</pre>
     *
     * <p>If you try serializing a {@code java.awt.Point} object using Gson without registering
     * a serializer for it, Gson will produce the following output:</p>
     * <pre class="code">
     * {"location":{"x":1,"y":2}}
     * </pre>
     *
     * <p>However, its usually upto the client code to decide on the format of object. Instead of
     * letting Gson use the default serialization, you can create a custom serializer for
     * {@code java.awt.point} and you can get Gson to produce the following output:</p>
     * <pre class="code">
     * {"x":1,"y":2}
     * </pre>
     *
     * <p>The following shows how this can be done:</p>
     * <pre class="code">
     *
     * class PointSerializer implements GsonSerializer&lt;Point&gt; {
     *   public JsonElement serialize(Point src, Type typeOfSrc, GsonSerializationContext context) {
     *     JsonObject object = new JsonObject();
     *     object.add("x", new JsonPrimitive(src.x));
     *     object.add("y", new JsonPrimitive(src.y));
     *     return object;
     *   }
     * }
     *
     * Gson gson = new GsonBuilder().registerTypeAdapter(Point.class, new PointSerializer()).create();
     * System.out.println(gson.toJson(new Point(1,2), Point.class));
     * </pre>
     */

    public interface JsonSerializer {

      /**
       * Gson invokes this call-back method during serialization when it encounters a field of the
       * specified type. <p>
       *
       * In the implementation of this call-back method, you should consider invoking
       * {@link JsonSerializationContext#serialize(Object, Type)} method to create JsonElements for any
       * non-trivial field of the {@code src} object. However, you should never invoke it on the
       * {@code src} object itself since that will cause an infinite loop (Gson will call your
       * call-back method again). </p>
       *
       * @param src the object that needs to be converted to Json.
       * @param typeOfSrc the actual type (fully genericized version) of the source object.
       * @return a JsonElement corresponding to the specified object.
       */
      JsonElement serialize(object src, Type typeOfSrc, JsonSerializationContext context);

    }
}
