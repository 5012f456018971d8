// Stands in for MyLDAP, the Java program that registers a bus component in the directory.
// Started as: java MyLDAP "ldapUser;ldapPassword;type;component;socket://host:port;flag"
// It checks the argument, appends the registration to MyLDAP.log in the working folder and
// writes success.log there, or faliure.log with the reason (the files jalviDor reads).
import java.io.IOException;
import java.nio.charset.StandardCharsets;
import java.nio.file.Files;
import java.nio.file.Paths;
import java.nio.file.StandardOpenOption;

public class MyLDAP {
    public static void main(String[] args) throws IOException {
        String[] f = args.length == 1 ? args[0].split(";", -1) : new String[0];
        String error = null;
        if (f.length != 6) {
            error = "expected one argument of 6 fields separated by ';', got " + String.join(" ", args);
        } else if (f[0].trim().isEmpty()) {
            error = "no directory administrator given";
        } else if (f[3].trim().isEmpty()) {
            error = "no bus component given";
        } else if (!f[4].matches("socket://[^:;]+:[0-9]+")) {
            error = "bad connection point " + f[4];
        }
        String record = error == null
            ? "registered " + f[3] + " (type " + f[2] + ") at " + f[4] + " as " + f[0]
            : "failed: " + error;
        Files.write(Paths.get("MyLDAP.log"), (record + System.lineSeparator()).getBytes(StandardCharsets.UTF_8),
            StandardOpenOption.CREATE, StandardOpenOption.APPEND);
        Files.write(Paths.get(error == null ? "success.log" : "faliure.log"),
            (error == null ? record : error).getBytes(StandardCharsets.UTF_8));
    }
}
