// Stands in for eventdispatcher.jar, the event dispatcher of one publisher bus component.
// Started by startEventDispatcher.bat as: java -jar eventdispatcher.jar eventdispatcher.properties
// It reads the publisher and its consumers from the properties file and appends them to
// eventdispatcher.log in the working folder (the publisher's folder under OAComponents).
import java.io.FileInputStream;
import java.io.IOException;
import java.nio.charset.StandardCharsets;
import java.nio.file.Files;
import java.nio.file.Paths;
import java.nio.file.StandardOpenOption;
import java.util.Properties;

public class EventDispatcher {
    public static void main(String[] args) throws IOException {
        Properties p = new Properties();
        try (FileInputStream in = new FileInputStream(args.length > 0 ? args[0] : "eventdispatcher.properties")) {
            p.load(in);
        }
        String line = "dispatching " + p.getProperty("publisher", "") + " to "
            + String.join(", ", p.getProperty("consumers", "").split(";")) + System.lineSeparator();
        Files.write(Paths.get("eventdispatcher.log"), line.getBytes(StandardCharsets.UTF_8),
            StandardOpenOption.CREATE, StandardOpenOption.APPEND);
    }
}
