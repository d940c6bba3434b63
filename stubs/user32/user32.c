/*
 * Stand-in for user32.dll on Linux/Mono: the two calls KIOSKTool.NativeMethod makes, FindWindow and
 * SendMessage. Mono loads this as libuser32.so; each call is forwarded through Mono's embedding API
 * to the managed class User32Stub.User32 in User32Stub.dll, which lies beside this library.
 * Built by User32Stub.vbproj (gcc, pkg-config mono-2) into stubs/bin beside User32Stub.dll; it is
 * not linked against libmono, since the running mono process exports the runtime.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdint.h>
#include <string.h>
#include <mono/jit/jit.h>
#include <mono/metadata/appdomain.h>
#include <mono/metadata/assembly.h>
#include <mono/metadata/class.h>
#include <mono/metadata/object.h>

static MonoMethod *managed(const char *name, int argc)
{
    static MonoClass *klass;
    if (!klass) {
        Dl_info info;
        char path[4096];
        dladdr((void *)managed, &info);
        strncpy(path, info.dli_fname, sizeof path - 32);
        path[sizeof path - 32] = 0;
        char *slash = strrchr(path, '/');
        strcpy(slash ? slash + 1 : path, "User32Stub.dll");
        MonoAssembly *assembly = mono_domain_assembly_open(mono_domain_get(), path);
        klass = mono_class_from_name(mono_assembly_get_image(assembly), "User32Stub", "User32");
    }
    return mono_class_get_method_from_name(klass, name, argc);
}

static intptr_t call(const char *name, int argc, void **args)
{
    MonoObject *result = mono_runtime_invoke(managed(name, argc), NULL, args, NULL);
    intptr_t value = *(intptr_t *)mono_object_unbox(result);
    errno = 0; /* read by SetLastError:=True; 0 means success */
    return value;
}

intptr_t FindWindow(const char *className, const char *windowName)
{
    MonoDomain *domain = mono_domain_get();
    void *args[2] = {className ? mono_string_new(domain, className) : NULL,
                     windowName ? mono_string_new(domain, windowName) : NULL};
    return call("FindWindow", 2, args);
}

intptr_t SendMessage(intptr_t hWnd, int msg, intptr_t wParam, void *lParam)
{
    void *args[4] = {&hWnd, &msg, &wParam, &lParam};
    return call("SendMessage", 4, args);
}
